' Drives the client list window: a click on a DataGrid4 row stores the client's ID, name text and
' document number in the public fields, and the buttons and menu items then use those fields to
' open the detail form, open the new-client form or delete the client. Loading a client fills
' listclie from one CLIENTES row read over Form1.dbCon7. Deletions run on Form1.dbCon, which each
' routine closes, reopens and closes again when done. The full delete removes stored documents,
' dependent links and the NSDK user before the CLIENTES row, because the document step still reads
' that row. Most branches depend on My.Settings values such as np and idioma.
Imports MySql.Data.MySqlClient

Public Class CLIENTES
  ''' <summary>
  ''' Starts as a reference to this form itself and is never reassigned in this class.
  ''' </summary>
  Public reclamado_por As Form = Me
  Public respuesta As String
  ''' <summary>
  ''' Selected client ID as trimmed text. The empty string means no row has been picked, and every
  ''' modify and delete entry point checks for it before doing anything.
  ''' </summary>
  Public a_modificar As String = ""
  ''' <summary>
  ''' Columns 2, 3 and 4 of the selected row joined with spaces. It is only used to name the client
  ''' in the delete confirmation.
  ''' </summary>
  Public desc_a_modificar As String
  ''' <summary>
  ''' Trimmed column 11 of the selected row. The full delete passes it to
  ''' ELIMINAR_DOCUMENTOS_DE_USUARIO, which treats an empty value as nothing to remove.
  ''' </summary>
  Public DNI_A_ELIMINAR As String

  Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    ' Calls alta_Cliente with its default argument. The call returns only after the modal
    ' new-client form closes, or at once if the client limit is reached.
    alta_Cliente()
  End Sub

  ''' <summary>
  ''' Records the clicked row as the current selection without opening anything; the modify and
  ''' delete actions act on what this leaves in the fields.
  ''' </summary>
  Private Sub DataGrid4_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellClick
    ' Header clicks arrive with RowIndex -1, so they leave the current selection untouched.
    If e.RowIndex < 0 Then Exit Sub

    Dim idtr As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

    ' A DBNull cell gives an empty string from ToString, so rows with no ID in column 0 do not
    ' change the selection.
    If idtr.ToString = "" Then Exit Sub


    Dim bs As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

    ' Str puts a leading space before a non-negative number, which is why Trim follows: an ID cell
    ' of 42 gives " 42" and then "42", the form the queries and the zero padding in the delete
    ' handlers expect.
    a_modificar = Str(bs)
    a_modificar = a_modificar.Trim

    desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(2).Value & " " & DataGrid4.Rows(e.RowIndex).Cells(3).Value & " " & DataGrid4.Rows(e.RowIndex).Cells(4).Value

    ' Convert.ToString turns a DBNull or Nothing cell into an empty string instead of throwing. A
    ' row with no value in column 11 therefore stores "", and the document cleanup returns at once
    ' for it.
    DNI_A_ELIMINAR = Convert.ToString(DataGrid4.Rows(e.RowIndex).Cells(11).Value)
    DNI_A_ELIMINAR = DNI_A_ELIMINAR.Trim
  End Sub

  ''' <summary>
  ''' Removes DEPENDIENTES rows linked to the given client ID in two separate deletes: first where
  ''' the client is the holder (ID_USUARIO_TITULAR), then where the client is the dependent
  ''' (ID_DEPENDIENTE). A failure in either ExecuteNonQuery goes to the caller, and Button3_Click
  ''' wraps the call in a Try.
  ''' </summary>
  Sub ELIMINAR_Dependientes(id As String)
    ' Closing first puts the shared connection in a known closed state, because Open on a
    ' connection that is already open would throw. If Open still fails, the error is dropped here
    ' and surfaces at the first ExecuteNonQuery.
    If Form1.dbCon IsNot Nothing Then
      Form1.dbCon.Close()
    End If
    Try
      Form1.dbCon.Open()
    Catch

    End Try
    Dim sqlq As String = "DELETE FROM DEPENDIENTES WHERE ID_USUARIO_TITULAR = @id"
    Dim command As MySqlCommand
    command = New MySqlCommand()
    command.CommandText = sqlq
    command.CommandType = CommandType.Text
    ' The ID travels as a parameter, so its text never becomes part of the SQL statement.
    command.Parameters.AddWithValue("@id", id)
    command.Connection = Form1.dbCon
    command.ExecuteNonQuery()

    sqlq = "DELETE FROM DEPENDIENTES WHERE ID_DEPENDIENTE = @id"
    ' The second statement gets a fresh command object with its own @id parameter.
    command = New MySqlCommand()
    command.CommandText = sqlq
    command.CommandType = CommandType.Text
    command.Parameters.AddWithValue("@id", id)
    command.Connection = Form1.dbCon
    command.ExecuteNonQuery()

    ' Leaves dbCon closed for the next routine; the delete handler reopens it straight after this
    ' returns.
    Form1.dbCon.Close()
  End Sub

  ''' <summary>
  ''' Works in three passes over one document number. First it reads every DOCUMENTOS_ESCANEADOS row
  ''' and, when np is "1", picks a bucket from COD_TIPO and passes bucket and LINK to
  ''' UploadObject.Main2. Next it does the same for the CLIENTES sign-up sheet name, using the
  ''' mp-altas bucket and adding ".pdf". Last it deletes the DOCUMENTOS_ESCANEADOS rows. When np is
  ''' not "1", only the final DELETE has an effect.
  ''' </summary>
  Sub ELIMINAR_DOCUMENTOS_DE_USUARIO(DNI As String)
    ' An empty document number returns before any connection work, so a grid row without column 11
    ' skips all three passes.
    If DNI = "" Then Exit Sub
    If Form1.dbCon IsNot Nothing Then
      Form1.dbCon.Close()
    End If
    Try
      Form1.dbCon.Open()
    Catch

    End Try

    Dim command07 As MySqlCommand
    Dim myReader07 As IDataReader
    Dim Link As String
    Dim Tipo As String


    ' This one command object serves both SELECT queries, so the @dni parameter added below is
    ' added only once.
    command07 = New MySqlCommand()
    command07.Connection = Form1.dbCon

    ' ID_CLIENTE is matched against the document number passed in, not against the numeric client
    ' ID.
    command07.CommandText = "SELECT COD_TIPO, LINK FROM DOCUMENTOS_ESCANEADOS where ID_CLIENTE = @dni"
    command07.Parameters.AddWithValue("@dni", DNI)
    ' If the query fails, the method returns here, so neither the sign-up sheet pass nor the final
    ' DELETE runs.
    Try
      myReader07 = command07.ExecuteReader()
    Catch ex As Exception
      Exit Sub
    End Try
    While myReader07.Read
      Link = myReader07("LINK")
      Tipo = myReader07("COD_TIPO")
      If My.Settings.np = "1" Then
        ' Tipo holds the COD_TIPO text, and VB converts it to compare against the integer cases,
        ' so "3" selects case 3. A code outside 1 to 13 matches no case, and bucketName keeps the
        ' value it last held when keyName and Main2 are applied.
        Select Case Tipo
          Case 1
            UploadObject.bucketName = "mp-dni"
          Case 2
            UploadObject.bucketName = "mp-nie"
          Case 3
            UploadObject.bucketName = "mp-certificado-02"
          Case 4
            UploadObject.bucketName = "mp-certificado-03"
          Case 5
            UploadObject.bucketName = "mp-pasaporte"
          Case 6
            UploadObject.bucketName = "mp-carnet-conducir"
          Case 7
            UploadObject.bucketName = "mp-permiso-resi"
          Case 8
            UploadObject.bucketName = "mp-certificado-04"
          Case 9
            UploadObject.bucketName = "mp-senador"
          Case 10
            UploadObject.bucketName = "mp-certificado-06"
          Case 11
            UploadObject.bucketName = "mp-certificado-07"
          Case 12
            UploadObject.bucketName = "mp-carnet-fam-num"
          Case 13
            UploadObject.bucketName = "mp-no-ben-99"
        End Select
        ' bucketName and keyName are set on UploadObject itself rather than passed as arguments,
        ' so both are assigned right before each Main2 call.
        UploadObject.keyName = Link
        UploadObject.Main2()
      End If
    End While
    ' The reader has to be closed before the connection can run another command, because a
    ' MySqlConnection allows only one open reader at a time.
    myReader07.Close()
    myReader07 = Nothing

    Form1.dbCon.Close()

    If Form1.dbCon IsNot Nothing Then
      Form1.dbCon.Close()
    End If
    Try
      Form1.dbCon.Open()
    Catch

    End Try
    ' Reuses command07, so the @dni parameter added for the first query still carries the document
    ' number here.
    command07.Connection = Form1.dbCon
    ' The sign-up sheet name is looked up in CLIENTES by DNI. This is why the full delete handler
    ' calls this method before it deletes the CLIENTES row.
    command07.CommandText = "SELECT nom_hoja_alta from CLIENTES where DNI = @dni"
    Dim myReader10 As IDataReader

    Try
      myReader10 = command07.ExecuteReader()
    Catch ex As Exception
      Exit Sub
    End Try

    While myReader10.Read
      ' The stored name has no extension. For example, a stored "alta_0042" is passed on as the
      ' key "alta_0042.pdf".
      Link = myReader10("nom_hoja_alta") & ".pdf"
      If My.Settings.np = "1" Then
        UploadObject.bucketName = "mp-altas"
        UploadObject.keyName = Link
        UploadObject.Main2()
      End If


    End While
    myReader10.Close()
    myReader10 = Nothing
    Form1.dbCon.Close()

    If Form1.dbCon IsNot Nothing Then
      Form1.dbCon.Close()
    End If
    Try
      Form1.dbCon.Open()
    Catch

    End Try


    ' The rows are deleted last, after their LINK values have been read and handed on, because the
    ' links cannot be read once the rows are gone.
    Dim sqlq2 As String = "DELETE FROM DOCUMENTOS_ESCANEADOS WHERE ID_CLIENTE = @dni"
    Dim command2 As MySqlCommand
    command2 = New MySqlCommand()
    command2.CommandText = sqlq2
    command2.CommandType = CommandType.Text
    command2.Parameters.AddWithValue("@dni", DNI)
    command2.Connection = Form1.dbCon
    command2.ExecuteNonQuery()


    Form1.dbCon.Close()
  End Sub


  ''' <summary>
  ''' Prepares altacliente for a new client and shows it modally. It sets panel and field visibility
  ''' from np, fills the lookup lists through Form1, stamps today's date and asks Form1.ultcli for
  ''' the next code. It returns without opening the form when that code is above the limit shown in
  ''' n_max_cli.
  ''' </summary>
  Public Sub alta_Cliente(Optional leer_dni As String = "0")

    ' Only Panel_generales starts visible, so the form always opens on the general data step,
    ' wherever a previous use left it.
    altacliente.Panel_RESIDENTE.Visible = False
    altacliente.Panel_fidelizacion.Visible = False
    altacliente.Panel_generales.Visible = True
    altacliente.Panel_controles.Visible = False


    ' The two branches set the same controls to opposite visibility, so a control added to one
    ' list must also be added to the other.
    If My.Settings.np = "1" Then
      altacliente.Panel_EV2.Visible = True
      altacliente.Label_EVO_RESI.Visible = True
      altacliente.Button_sig_2.Visible = True
      altacliente.PictureBox18.Visible = False
      altacliente.PictureBox19.Visible = False
      altacliente.PictureBox20.Visible = False
      altacliente.PictureBox21.Visible = False
      altacliente.PictureBox22.Visible = False
      altacliente.PictureBox23.Visible = False
      altacliente.Label83.Visible = False
      altacliente.n_max_cli.Visible = False
      altacliente.Label42.Visible = False
      altacliente.Label43.Visible = False
      altacliente.fexpedicion.Visible = False
      altacliente.fcaducidad.Visible = False
      altacliente.Label15.Visible = False
      altacliente.direccion.Visible = False
      altacliente.Label45.Visible = False
      altacliente.cod_postal.Visible = False
      altacliente.PictureBox17.Visible = False
      altacliente.Label5.Visible = False
      altacliente.faltaalta.Visible = False
      altacliente.GroupBox8.Visible = False
      altacliente.CheckBox2.Visible = False
      altacliente.Label24.Visible = False
      altacliente.Button4.Visible = False
    Else
      altacliente.CheckBox2.Visible = True
      altacliente.Label24.Visible = True
      altacliente.Button4.Visible = True
      altacliente.Panel_EV2.Visible = False
      altacliente.Label_EVO_RESI.Visible = False
      altacliente.Button_sig_2.Visible = False
      altacliente.PictureBox18.Visible = True
      altacliente.PictureBox19.Visible = True
      altacliente.PictureBox20.Visible = True
      altacliente.PictureBox21.Visible = True
      altacliente.PictureBox22.Visible = True
      altacliente.PictureBox23.Visible = True
      altacliente.Label83.Visible = True
      altacliente.n_max_cli.Visible = True
      altacliente.Label43.Visible = True
      altacliente.Label42.Visible = True
      altacliente.fexpedicion.Visible = True
      altacliente.fcaducidad.Visible = True
      altacliente.Label15.Visible = True
      altacliente.direccion.Visible = True
      altacliente.Label45.Visible = True
      altacliente.cod_postal.Visible = True
      altacliente.PictureBox17.Visible = True
      altacliente.Label5.Visible = True
      altacliente.faltaalta.Visible = True
      altacliente.GroupBox8.Visible = True
    End If
    ' When USAR_PCR is "1", the form's conectar_pcr runs and Timer2 starts before the dialog is
    ' shown.
    If My.Settings.USAR_PCR = "1" Then
      altacliente.conectar_pcr()
      altacliente.Timer2.Enabled = True
    End If


    ' result_sara goes back to "Sin comprobar" on white on every open, so no result from a
    ' previous client carries over.
    If My.Settings.np = "1" Then
      altacliente.GroupBox5.Visible = False
      altacliente.Panel_invi_sara.Visible = True
      altacliente.result_sara.Text = "Sin comprobar"
      altacliente.result_sara.BackColor = Color.White
      Form1.llenar_tipo_invitacion_alta()
    End If

    ' A failure filling the birth provinces is ignored, so the rest of the form can still be
    ' prepared.
    Try
      Form1.llenar_PROVINCIAS_alta_nacimientos_CLIENTES_LOCODE("ES")
    Catch ex As Exception

    End Try


    If My.Settings.impri_hoja_alta = "1" Then
      altacliente.impr_hoja.Checked = True
    Else
      altacliente.impr_hoja.Checked = False
    End If

    ' With np "1", Button_sig1 starts disabled; nothing in this class enables it again.
    If My.Settings.np = "1" Then
      altacliente.p_n_n_1.Visible = False
      altacliente.Button_sig1.Enabled = False
    Else
      altacliente.p_n_n_1.Visible = True
    End If

    ' The four language branches run the same steps. They differ only in the printer name treated
    ' as "no printer", the word in n_max_cli that means no limit, and the message text. Case Else
    ' repeats the Spanish branch, so an unknown idioma behaves like "1".
    Select Case My.Settings.idioma
      Case "1"
        ' This method only ever enables Button5, so with no printer configured the button stays as
        ' the form last left it.
        If My.Settings.impresora <> "" AndAlso My.Settings.impresora <> "Ninguna" Then
          altacliente.Button5.Enabled = True
        End If
        Form1.llenarTIPO_CLIENTE()
        Form1.llenarFORMAS_DE_PAGO()
        If My.Settings.np = "1" Then
          Form1.llenar_PAISES_alta_cliente_LOCODE()
        Else
          Form1.llenar_PAISES_alta_cliente()
        End If
        ' The sign-up date is written as day-month-year with dashes.
        altacliente.faltaalta.Text = Format(Now.Date, "dd-MM-yyyy")
        altacliente.f_ex_doc.Text = ""
        altacliente.f_cad_doc.Text = ""
        altacliente.ncod.Text = Form1.ultcli()
        ' Any text other than the Spanish "unlimited" word is read as a number. With ncod "101"
        ' and n_max_cli "100", 101 > 100, so the message is shown and the method exits before
        ' ShowDialog and the form never opens. With ncod "100" the form opens.
        If altacliente.n_max_cli.Text <> "Ilimitado" Then
          If Int(altacliente.ncod.Text) > Int(altacliente.n_max_cli.Text) Then
            MsgBox("Alcanzo el Numero maximo de Cliente" & vbNewLine &
                   "Si desea Aumentar sus capacidades adquiera una version superior de su D-TPV." & vbNewLine &
                   "Pongase en contacto con Velnenix.")
            Exit Sub
          End If

        End If


      Case "2"
        If My.Settings.impresora <> "" AndAlso My.Settings.impresora <> "Aucun" Then
          altacliente.Button5.Enabled = True
        End If
        Form1.llenarTIPO_CLIENTE()
        Form1.llenarFORMAS_DE_PAGO()
        If My.Settings.np = "1" Then
          Form1.llenar_PAISES_alta_cliente_LOCODE()
        Else
          Form1.llenar_PAISES_alta_cliente()
        End If
        altacliente.faltaalta.Text = Format(Now.Date, "dd-MM-yyyy")
        altacliente.f_ex_doc.Text = ""
        altacliente.f_cad_doc.Text = ""
        altacliente.ncod.Text = Form1.ultcli()
        ' This branch compares against the French word, so n_max_cli has to hold the word of the
        ' active language; otherwise Int is applied to that word.
        If altacliente.n_max_cli.Text <> "Illimité" Then
          If Int(altacliente.ncod.Text) > Int(altacliente.n_max_cli.Text) Then
            MsgBox("Client maximum" & vbNewLine &
                   "Si vous voulez augmenter votre capacité d'acquérir une version supérieure de son D-TPV." & vbNewLine &
                   "S'il vous plaît contactez Velnenix.")
            Exit Sub
          End If

        End If


      Case "3"
        If My.Settings.impresora <> "" AndAlso My.Settings.impresora <> "None" Then
          altacliente.Button5.Enabled = True
        End If
        Form1.llenarTIPO_CLIENTE()
        Form1.llenarFORMAS_DE_PAGO()
        If My.Settings.np = "1" Then
          Form1.llenar_PAISES_alta_cliente_LOCODE()
        Else
          Form1.llenar_PAISES_alta_cliente()
        End If
        altacliente.faltaalta.Text = Format(Now.Date, "dd-MM-yyyy")
        altacliente.f_ex_doc.Text = ""
        altacliente.f_cad_doc.Text = ""
        altacliente.ncod.Text = Form1.ultcli()
        If altacliente.n_max_cli.Text <> "Unlimited" Then
          If Int(altacliente.ncod.Text) > Int(altacliente.n_max_cli.Text) Then
            MsgBox("Hit Maximum Customer" & vbNewLine &
                   "If you want to increase your capacity to acquire a superior version of its D-TPV." & vbNewLine &
                   "Please contact Velnenix.")
            Exit Sub
          End If

        End If


      Case Else
        If My.Settings.impresora <> "" AndAlso My.Settings.impresora <> "Ninguna" Then
          altacliente.Button5.Enabled = True
        End If
        Form1.llenarTIPO_CLIENTE()
        Form1.llenarFORMAS_DE_PAGO()
        If My.Settings.np = "1" Then
          Form1.llenar_PAISES_alta_cliente_LOCODE()
        Else
          Form1.llenar_PAISES_alta_cliente()
        End If
        altacliente.faltaalta.Text = Format(Now.Date, "dd-MM-yyyy")
        altacliente.f_ex_doc.Text = ""
        altacliente.f_cad_doc.Text = ""
        altacliente.ncod.Text = Form1.ultcli()
        If altacliente.n_max_cli.Text <> "Ilimitado" Then
          If Int(altacliente.ncod.Text) > Int(altacliente.n_max_cli.Text) Then
            MsgBox("Alcanzo el Numero maximo de Cliente" & vbNewLine &
                   "Si desea Aumentar sus capacidades adquiera una version superior de su D-TPV." & vbNewLine &
                   "Pongase en contacto con Velnenix.")
            Exit Sub
          End If

        End If
    End Select
    ' This point is reached only when the limit check passed, or when no limit applies.
    If My.Settings.no_usa_huella = "1" Then
      altacliente.CheckBox2.Checked = True
      altacliente.CheckBox2.Enabled = False
    Else
      altacliente.CheckBox2.Checked = False
      altacliente.CheckBox2.Enabled = True
    End If
    ' Runs after the no_usa_huella block, so with np "1" CheckBox2 ends up checked whatever
    ' no_usa_huella says. Its Enabled state still comes from that block.
    If My.Settings.np = "1" Then
      altacliente.CheckBox2.Checked = True
      altacliente.permi_huella.Checked = False
    End If
    ' CheckBox3 is only ever checked here, so when no_usa_tarj is not "1" it keeps its current
    ' state.
    If My.Settings.no_usa_tarj = "1" Then
      altacliente.CheckBox3.Checked = True
    End If

    ' ShowDialog blocks until altacliente closes, so callers such as Button1_Click continue only
    ' after the new-client form is finished.
    altacliente.ShowDialog()


  End Sub

  ''' <summary>
  ''' Repeats the selection logic of DataGrid4_CellClick for clicks on cell content. Both events
  ''' fire for such a click and write the same values.
  ''' </summary>
  Private Sub DataGrid4_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
    If e.RowIndex < 0 Then Exit Sub
    Dim idtr As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

    If idtr.ToString = "" Then Exit Sub

    Dim bs As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
    a_modificar = Str(bs)
    a_modificar = a_modificar.Trim

    desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(2).Value & " " & DataGrid4.Rows(e.RowIndex).Cells(3).Value & " " & DataGrid4.Rows(e.RowIndex).Cells(4).Value

    DNI_A_ELIMINAR = Convert.ToString(DataGrid4.Rows(e.RowIndex).Cells(11).Value)
    DNI_A_ELIMINAR = DNI_A_ELIMINAR.Trim
  End Sub


  ''' <summary>
  ''' Fills listclie from the CLIENTES row whose ID matches. It clears the form, reads the row on
  ''' Form1.dbCon7, copies each column into a control with its own fallback, then works out the
  ''' island fields and enables the document group. CARGADO is False during the whole run and
  ''' becomes True only when the method reaches its end, so an exception part way through leaves it
  ''' False.
  ''' </summary>
  Public Sub cargar_datos(ByVal id As String)
    listclie.CARGADO = False
    ' An empty ID returns before reset_datos, so the form keeps the previous client's data while
    ' CARGADO stays False.
    If id = "" Or id = Nothing Then
      Exit Sub
    End If
    listclie.reset_datos()

    ' Uses dbCon7 rather than dbCon. Unlike the delete helpers, a failed Open here is not caught
    ' and goes to the caller.
    If Form1.dbCon7 IsNot Nothing Then
      Form1.dbCon7.Close()
    End If
    Form1.dbCon7.Open()

    Dim command11 As MySqlCommand
    Dim myReader11 As IDataReader


    command11 = New MySqlCommand()
    command11.Connection = Form1.dbCon7
    command11.CommandText = "SELECT * FROM `CLIENTES` WHERE `ID`=@id;"
    command11.CommandType = CommandType.Text
    command11.Parameters.AddWithValue("@id", id)

    ' When no row matches, the loop body never runs and the controls keep the values reset_datos
    ' gave them; cargar_sig_clie checks ncod afterwards to detect this.
    myReader11 = command11.ExecuteReader()
    Dim BAJA_CLIE As String

    Dim bilde As Byte()
    Dim filn As String

    While myReader11.Read

      ' The columns read outside a Try (id, nombre, apellidos, email, telefono, activo, saldo,
      ' saldo_regalo, puntos, N_Tarjeta and password) have to be non-null. Converting a DBNull
      ' from any of them to text throws out of cargar_datos before CARGADO is set.
      listclie.ncod.Text = myReader11("id")

      listclie.nombre.Text = myReader11("nombre")
      listclie.apellidos.Text = myReader11("apellidos")
      ' Each optional column has its own Try, so a NULL or a missing column only skips that
      ' control and leaves the value reset_datos gave it.
      Try
        listclie.apellidos2.Text = myReader11("apellidos_2")
      Catch ex As Exception

      End Try

      Try
        listclie.desc_invi.Text = myReader11("DESC_INVITADO")
      Catch ex As Exception

      End Try
      Try
        listclie.tarjeta_regalo_cc.Text = myReader11("TARJETA_REGALO_CC")
      Catch ex As Exception

      End Try

      Try
        listclie.cod_postal.Text = myReader11("COD_POSTAL")
      Catch ex As Exception

      End Try

      Try
        ' Flags are stored as text: "1" checks the box and any other value clears it. A NULL
        ' throws inside the Try and leaves the box as reset.
        If myReader11("PUEDE_USAR_DNI") = "1" Then
          listclie.permi_dni.Checked = True
        Else
          listclie.permi_dni.Checked = False
        End If
      Catch ex As Exception

      End Try

      Try
        ' Val of the stored code is used directly as the list index, so stored values must match
        ' the item order of t_i_combo. An index out of range throws and is ignored.
        listclie.t_i_combo.SelectedIndex = (Val(myReader11("TIPO_INVITADO")))
      Catch ex As Exception

      End Try

      Try
        ' The worker name is looked up only when ID_ASOCIADO could be read, because both lines
        ' share one Try.
        listclie.ID_TR_IN.Text = myReader11("ID_ASOCIADO")
        listclie.trabajador.Text = Form1.nom_apel_usu_id(listclie.ID_TR_IN.Text)
      Catch ex As Exception

      End Try

      Try
        listclie.validez_p_residencia.Text = myReader11("F_VALIDEZ_RESIDENCIA")
      Catch ex As Exception
        ' A missing validity date shows as the blank pattern "  /  /    " rather than the reset
        ' value.
        listclie.validez_p_residencia.Text = "  /  /    "
      End Try

      Try
        If myReader11("PUEDE_USAR_TARJETA") = "1" Then
          listclie.permi_tarj.Checked = True
        Else
          listclie.permi_tarj.Checked = False
        End If
      Catch ex As Exception

      End Try

      Try
        If myReader11("PUEDE_USAR_HUELLA") = "1" Then
          listclie.permi_huella.Checked = True
        Else
          listclie.permi_huella.Checked = False
        End If
      Catch ex As Exception

      End Try

      Try
        listclie.TIT_TARJ.Text = myReader11("TARJETA_CREDITO_TITULAR")
      Catch ex As Exception

      End Try


      Try
        listclie.N_TARJ.Text = myReader11("TARJETA_CREDITO_NUMERO")
      Catch ex As Exception

      End Try

      Try
        listclie.CAD_TARJ_M.Text = myReader11("TARJETA_CREDITO_MES_CADUCIDAD")
      Catch ex As Exception

      End Try

      Try
        listclie.CAD_TARJ_A.Text = myReader11("TARJETA_CREDITO_ANO_CADUCIDAD")
      Catch ex As Exception

      End Try
      Try
        listclie.CSC_TARJ.Text = myReader11("TARJETA_CREDITO_CSC")
      Catch ex As Exception

      End Try
      Try
        listclie.cod_fp.Text = myReader11("forma_De_pago")
        ' A stored payment code of 0 is shown as "0000", the same four-digit form used for the
        ' country and province codes further down.
        If (listclie.cod_fp.Text = "0") Then
          listclie.cod_fp.Text = "0000"
        End If
      Catch ex As Exception

      End Try
      Try
        ' Assigned directly rather than through .Text; it keeps the stored sign-up sheet name as
        ' read.
        listclie.nom_hoja_alta_s3 = myReader11("nom_hoja_alta")
      Catch ex As Exception

      End Try

      Try
        ' municipio, cod_Explotacion and cod_identificacion share one Try, so a failure on the
        ' first skips the other two.
        listclie.municipio.Text = myReader11("municipio")
        listclie.cod_explo.Text = myReader11("cod_Explotacion")
        listclie.cod_inden.Text = myReader11("cod_identificacion")
      Catch ex As Exception

      End Try
      Try
        listclie.falta.Text = myReader11("fechaalta")
      Catch ex As Exception

      End Try

      listclie.email.Text = myReader11("email")
      listclie.telefono.Text = myReader11("telefono")
      Try
        listclie.telefonoalta2.Text = myReader11("telefono_2")

      Catch ex As Exception
        listclie.telefonoalta2.Text = ""
      End Try
      Try
        listclie.Tcli.SelectedIndex = (Val(myReader11("TIPO_CLIENTE")))
      Catch ex As Exception

      End Try
      Try
        listclie.DNI.Text = myReader11("dni")
      Catch ex As Exception

      End Try
      Try
        ' UserFIR is read as bytes and decoded as UTF-8 text. A NULL or missing column leaves
        ' Huella_FIR empty, and that hides img_huella below.
        bilde = myReader11("UserFIR")
        listclie.Huella_FIR = System.Text.Encoding.UTF8.GetString(bilde)
      Catch ex As Exception
        listclie.Huella_FIR = ""
      End Try
      If listclie.Huella_FIR <> "" Then
        listclie.img_huella.Visible = True
      Else
        listclie.img_huella.Visible = False
      End If

      Try
        ' The birth date goes through a DateTime, so a NULL or non-date value falls back to
        ' "01/01/1900". A valid date shows as day-month-year with dashes.
        Dim uMod As DateTime = myReader11("FECHA_NACIMIENTO")
        listclie.F_NACIMIENTO.Text = Format(uMod, "dd-MM-yyyy")
      Catch ex As Exception
        listclie.F_NACIMIENTO.Text = "01/01/1900"
      End Try

      Try
        listclie.Label11.Text = myReader11("filename")
      Catch ex As Exception

      End Try

      Try
        listclie.f_cad_dto_fam.Text = myReader11("F_VALIDEZ_DTO_SUBVENCIONADO")
      Catch ex As Exception
        listclie.f_cad_dto_fam.Text = "01/01/1900"
      End Try

      BAJA_CLIE = myReader11("activo")

      listclie.saldo.Text = myReader11("saldo")
      listclie.saldo_regalo.Text = myReader11("saldo_regalo")
      listclie.puntos.Text = myReader11("puntos")
      listclie.ntarjeta.Text = myReader11("N_Tarjeta")
      listclie.pw1.Text = myReader11("password")

      Try
        ' datos_adicionales is stored as bytes and decoded as UTF-8 before display; a NULL leaves
        ' the reset text.
        listclie.dat_adi.Text = System.Text.Encoding.UTF8.GetString(myReader11("datos_adicionales"))
      Catch ex As Exception

      End Try

      Try
        listclie.desc_banco.Text = myReader11("desc_banco")
      Catch ex As Exception

      End Try
      Try
        listclie.TIPO_ACREDITACION.Text = myReader11("TIPO_ACREDITACION")
      Catch ex As Exception

      End Try
      Try
        listclie.iban.Text = myReader11("iban")
      Catch ex As Exception

      End Try
      Try
        listclie.entidad.Text = myReader11("num_entidad")
      Catch ex As Exception

      End Try
      Try
        listclie.oficina.Text = myReader11("num_oficina")
      Catch ex As Exception

      End Try
      Try
        listclie.dc.Text = myReader11("num_DC")
      Catch ex As Exception

      End Try
      Try
        listclie.ncuenta.Text = myReader11("N_CUENTA")
      Catch ex As Exception

      End Try
      Try
        listclie.direccion.Text = myReader11("direccion")
      Catch ex As Exception

      End Try
      Try
        ' tarifa_defecto is used as a zero-based index into the tarifa list; a value out of range
        ' is ignored.
        listclie.tarifa.SelectedIndex = Int(myReader11("tarifa_defecto"))
      Catch ex As Exception

      End Try

      ' On listclie, CheckBox1 mirrors the activo column: "1" checks it and anything else clears
      ' it.
      If BAJA_CLIE = "1" Then
        listclie.CheckBox1.Checked = True
      Else
        listclie.CheckBox1.Checked = False
      End If

      Try
        ' filename is read again into filn for the picture lookup below. If it cannot be read,
        ' filn keeps what it held before, which is Nothing on the first row.
        filn = myReader11("filename")
      Catch ex As Exception

      End Try
      Try
        ' bilde last held the UserFIR bytes, so it is reset to Nothing on failure. This keeps
        ' those bytes from being passed to Bytes_imagen as the photo.
        bilde = myReader11("imagen")
      Catch ex As Exception
        bilde = Nothing

      End Try

      ' With np = "1" the photo comes from the velnenix-img bucket into a temporary file. The file
      ' name is Now.ToString plus filename with / \ - space and : removed, so it differs per
      ' second and is a valid file name. For example, a time part "12:30:45" with "foto.jpg"
      ' contributes "123045foto.jpg".
      If My.Settings.np = "1" Then
        Try
          GetObject.bucketName = "velnenix-img"
          GetObject.keyName = filn
          Dim uni As String = Now.ToString & filn
          uni = Replace(uni, "/", "")
          uni = Replace(uni, "\", "")
          uni = Replace(uni, "-", "")
          uni = Replace(uni, " ", "")
          uni = Replace(uni, ":", "")
          GetObject.N_NAME = uni
          GetObject.Main()

          ' The photo is loaded from this fixed folder under the name built above, so the file has
          ' to be there under N_NAME after GetObject.Main. If it is not, Load throws and the
          ' picture stays as it was.
          Dim filepath = "c:\infoLANMETO\img_temp\"
          listclie.PictureBox1.Load(filepath & uni)

        Catch ex As Exception

        End Try
      Else
        Try
          ' The picture is cleared first, so the previous client's photo is not left showing if
          ' Bytes_imagen fails.
          listclie.PictureBox1.Image = Nothing
          Form1.Bytes_imagen(bilde, myReader11("id"), listclie.PictureBox1)

        Catch ex As Exception


        End Try
      End If
      Try
        ' A NULL or invalid TIPO_DOC falls back to index 0 rather than keeping the reset value;
        ' tip_resi and TIPO_dto_fam below do the same.
        listclie.tip_doc_dni.SelectedIndex = Int(myReader11("TIPO_DOC"))

      Catch ex As Exception
        listclie.tip_doc_dni.SelectedIndex = 0

      End Try
      Try
        listclie.MUNICIPIO_NACIMIENTO.Text = myReader11("MUNICIPIO_NACIMIENTO")
      Catch ex As Exception
        listclie.MUNICIPIO_NACIMIENTO.Text = ""
      End Try
      Try
        listclie.COD_PROV_NACIMIENTO.Text = myReader11("PROVINCIA_NACIMIENTO")
        ' A province code of 0 becomes "0000", and so does a failed read.
        If listclie.COD_PROV_NACIMIENTO.Text = "0" Then
          listclie.COD_PROV_NACIMIENTO.Text = "0000"
        End If
      Catch ex As Exception
        listclie.COD_PROV_NACIMIENTO.Text = "0000"
      End Try
      Try
        listclie.iso_nacionalidad.Text = myReader11("NACIONALIDAD")
      Catch ex As Exception
        listclie.iso_nacionalidad.Text = ""
      End Try
      Try
        listclie.paisexpedicion.Text = myReader11("PAIS_EXPEDICION")
      Catch ex As Exception
        listclie.paisexpedicion.Text = ""
      End Try
      Try
        ' The expedition and expiry dates fall back to empty text, unlike the birth date, which
        ' falls back to a fixed date.
        Dim uMod As DateTime = myReader11("F_EXPEDICION")
        listclie.fexpedicion.Text = Format(uMod, "dd-MM-yyyy")
      Catch ex As Exception
        listclie.fexpedicion.Text = ""
      End Try

      Try
        Dim uMod As DateTime = myReader11("F_CADUCIDAD")
        listclie.fcaducidad.Text = Format(uMod, "dd-MM-yyyy")
      Catch ex As Exception
        listclie.fcaducidad.Text = ""
      End Try

      Try
        listclie.tip_resi.SelectedIndex = Int(myReader11("TIPO_RESIDENTE"))

      Catch ex As Exception
        listclie.tip_resi.SelectedIndex = 0

      End Try

      Try
        listclie.TIPO_dto_fam.SelectedIndex = Int(myReader11("DESCUENTO_SUBVENCIONADO"))

      Catch ex As Exception
        listclie.TIPO_dto_fam.SelectedIndex = 0

      End Try
      Try
        Dim resu_pub As String
        ' Acceptance flags count as accepted only for "1"; any other value or a NULL leaves the
        ' box unchecked.
        resu_pub = myReader11("ACEPTA_PUBLICIDAD")
        If resu_pub = "1" Then
          listclie.AC_PB.Checked = True
        Else
          listclie.AC_PB.Checked = False
        End If
      Catch ex As Exception
        listclie.AC_PB.Checked = False
      End Try

      Try
        Dim resu_cert As String
        resu_cert = myReader11("ACEPTA_GESTION_CERTIFICADOS")
        If resu_cert = "1" Then
          listclie.AC_GE_CE.Checked = True
        Else
          listclie.AC_GE_CE.Checked = False
        End If
      Catch ex As Exception
        listclie.AC_GE_CE.Checked = False
      End Try
      Try
        ' An empty municipality code becomes "000000", the six-character length that the island
        ' lookup after the loop checks for.
        listclie.cod_muni.Text = myReader11("CODIGO_MUNICIPIO")
        If listclie.cod_muni.Text = "" Then
          listclie.cod_muni.Text = "000000"
        End If
      Catch ex As Exception
        listclie.cod_muni.Text = "000000"
      End Try

      Try
        listclie.n_tar_dt_fam.Text = myReader11("NUM_TARJETA_SUBVENCION")
      Catch ex As Exception
        listclie.n_tar_dt_fam.Text = ""
      End Try

      Try
        Dim resu_sx As String
        ' An empty SEXO becomes "I", which, like any value other than "M" or "F", clears both
        ' radio buttons.
        resu_sx = myReader11("SEXO")
        If resu_sx = "" Then
          resu_sx = "I"
        End If
        If resu_sx = "M" Then
          listclie.RadioButton1.Checked = True
          listclie.RadioButton2.Checked = False
        ElseIf resu_sx = "F" Then
          listclie.RadioButton1.Checked = False
          listclie.RadioButton2.Checked = True
        Else
          listclie.RadioButton1.Checked = False
          listclie.RadioButton2.Checked = False
        End If

      Catch ex As Exception
        listclie.RadioButton1.Checked = False
        listclie.RadioButton2.Checked = False
      End Try
      'DOCUMENTOS
      listclie.tipo_doc.SelectedIndex = 0
      ' The document entry fields are cleared on every load and both date boxes are coloured
      ' LightCoral, so the document section always starts empty for each client.
      listclie.desc_tipo_doc.Text = ""
      listclie.f_ex_doc.Text = ""
      listclie.f_cad_doc.Text = ""
      listclie.f_cad_doc.BackColor = Color.LightCoral
      listclie.f_ex_doc.BackColor = Color.LightCoral

      Try
        ' pais and provincia share one Try, and each turns a stored "0" into "0000".
        listclie.cod_pais.Text = myReader11("pais")
        If listclie.cod_pais.Text = "0" Then
          listclie.cod_pais.Text = "0000"
        End If
        listclie.cod_prov.Text = myReader11("provincia")
        If listclie.cod_prov.Text = "0" Then
          listclie.cod_prov.Text = "0000"
        End If
      Catch ex As Exception

      End Try

      Try
        listclie.prov.Text = myReader11("n_provincia")
      Catch ex As Exception

      End Try

      Try
        listclie.municipio2.Text = myReader11("MUNICIPIO")
      Catch ex As Exception

      End Try

    End While

    ' Runs once after the loop, on whatever cod_muni holds by then. Any six-character code starts
    ' the lookup, including the "000000" default, so a client with no municipality code still
    ' calls NOMBRE_MUNICIPIO_ISLA. MUNICIPIO_ISLA first gets that call's return value, which is
    ' then replaced by Form1.MUNICIPIO_LIST.
    Try
      Dim nu As String = listclie.cod_muni.Text
      If My.Settings.np = "1" And nu.Length = 6 Then

        listclie.MUNICIPIO_ISLA.Text = Form1.NOMBRE_MUNICIPIO_ISLA(listclie.cod_muni.Text)
        ' Reads Form1.ID_ISLA_LIST after the lookup call. IDs 1, 2 and 4 select index 1 and then
        ' overwrite the text, while 3 selects index 2; for example, ID 2 ends with index 1 and the
        ' text "IBIZA". Any other ID leaves ISLA as it was.
        Select Case Form1.ID_ISLA_LIST
          Case 0
            listclie.ISLA.SelectedIndex = 0
          Case 1
            listclie.ISLA.SelectedIndex = 1
            listclie.ISLA.Text = "FORMENTERA"
          Case 2
            listclie.ISLA.SelectedIndex = 1
            listclie.ISLA.Text = "IBIZA"
          Case 3
            listclie.ISLA.SelectedIndex = 2
            listclie.ISLA.Text = "MALLORCA"
          Case 4
            listclie.ISLA.SelectedIndex = 1
            listclie.ISLA.Text = "MENORCA"
        End Select
        listclie.MUNICIPIO_ISLA.Text = Form1.MUNICIPIO_LIST
      End If

    Catch

    End Try

    ' These three flags are set to True before RE_V_1 runs, so it sees them that way.
    listclie.O_f_nac = True
    listclie.O_TIPO_DOC = True
    listclie.O_N_DOC = True
    listclie.RE_V_1()
    ' The document group is usable only when the loaded client has a document number.
    If listclie.DNI.Text <> "" Then
      listclie.GroupBox2.Enabled = True
    Else

      listclie.GroupBox2.Enabled = False
    End If

    Form1.dbCon7.Close()
    ' Set only at the end, so CARGADO True means the whole load finished without an exception.
    listclie.CARGADO = True
  End Sub

  Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
    ' Opens the detail form for the row stored by the last grid click.
    LIST_CLIE()

  End Sub

  ''' <summary>
  ''' Loads the client passed in clie into listclie, for stepping from one client to the next. It
  ''' still requires a selection in a_modificar, although it loads clie. If the load leaves ncod
  ''' empty, or any step throws, it shows the same "no more users" message and hides listclie.
  ''' </summary>
  Sub cargar_sig_clie(ByVal clie As String)


    Try
      If a_modificar = "" Then
        Select Case My.Settings.idioma
          Case "1"
            MsgBox("Seleccione Cliente a Modificar")
          Case "2"
            MsgBox("Sélectionnez Client pour modifier")
          Case "3"
            MsgBox("Select Client to Modify")
          Case Else
            MsgBox("Seleccione Cliente a Modificar")
        End Select


      Else
        Select Case My.Settings.idioma
          Case "1"
            If My.Settings.impresora <> "" AndAlso My.Settings.impresora <> "Ninguna" Then
              listclie.Button6.Enabled = True
            End If
          Case "2"
            If My.Settings.impresora <> "" AndAlso My.Settings.impresora <> "Aucun" Then
              listclie.Button6.Enabled = True
            End If
          Case "3"
            If My.Settings.impresora <> "" AndAlso My.Settings.impresora <> "None" Then
              listclie.Button6.Enabled = True
            End If
          Case Else
            If My.Settings.impresora <> "" AndAlso My.Settings.impresora <> "Ninguna" Then
              listclie.Button6.Enabled = True
            End If
        End Select


        ' Errors from cmdLoadDB_Click are ignored here; in LIST_CLIE and Modificar_Click they go
        ' to the caller.
        Try
          Form1.cmdLoadDB_Click()
        Catch

        End Try

        Form1.llenarTIPO_CLIENTE()
        Form1.llenarFORMAS_DE_PAGO()
        Form1.llenar_PAISES_list_cliente()
        listclie.reset_datos()
        Form1.llenarLOCALES_clie()
        cargar_datos(clie)

        ' An empty ncod after the load means no row was read for clie. The message covers both a
        ' gap between IDs and the end of the list, because the two cannot be told apart here.
        If listclie.ncod.Text = "" Then
          MsgBox("No hay mas usuarios o hay un salto entre usuarios.")
          listclie.Hide()
        End If
        listclie.llenar_vendedores()

        If My.Settings.no_usa_huella = "1" Then
          listclie.CheckBox2.Checked = True
          listclie.CheckBox2.Enabled = False
        Else
          listclie.CheckBox2.Checked = False
          listclie.CheckBox2.Enabled = True
        End If
        ' listclie's Button5 is enabled only when modo_domiciliacion is False.
        If My.Settings.modo_domiciliacion = False Then
          listclie.Button5.Enabled = True
        Else
          listclie.Button5.Enabled = False
        End If

      End If

    Catch
      MsgBox("No hay mas usuarios o hay un salto entre usuarios.")
      listclie.Hide()
    End Try

  End Sub

  ''' <summary>
  ''' Deletes the selected client with its related data. After a confirmation in the active language
  ''' it removes stored documents by document number, dependent links by ID and the NSDK user, then
  ''' deletes the CLIENTES row and refreshes the list. Each of the first three steps has its own
  ''' Try, so a failure in one of them still lets the CLIENTES row be deleted.
  ''' </summary>
  Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
    Dim n_s As String
    If a_modificar = "" Then
      Select Case My.Settings.idioma
        Case "1"
          MsgBox("Seleccione Cliente a Eliminar")
        Case "2"
          MsgBox("Sélectionnez Client pour supprimer")
        Case "3"
          MsgBox("Select Client to Delete")
        Case Else
          MsgBox("Seleccione Cliente a Eliminar")
      End Select

    Else
      Dim num7 As String

      num7 = a_modificar

      ' Pads the ID with leading zeros to four characters, for the message only: "7" becomes
      ' "0007", and "12345" is shown unchanged. The queries still use the unpadded a_modificar.
      While Len(num7) < 4
        num7 = "0" + num7
      End While

      Select Case My.Settings.idioma
        Case "1"
          If MessageBox.Show("¿Esta seguro de que desea eliminar " + desc_a_modificar + " con ID " + num7 + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
            Try
              ' Has to run before the CLIENTES delete below, because it looks up the sign-up sheet
              ' name in CLIENTES by document number.
              ELIMINAR_DOCUMENTOS_DE_USUARIO(DNI_A_ELIMINAR)
            Catch

            End Try
            Try
              ELIMINAR_Dependientes(a_modificar)
            Catch ex As Exception
            End Try

            ' ELIMINAR_Dependientes normally closes dbCon itself; this Close also covers the case
            ' where it threw while the connection was open.
            If Form1.dbCon IsNot Nothing Then
              Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()

            Try
              ' NSDK_DelUser gets the same client ID, and any failure it raises is ignored.
              NSDK.NSDK_DelUser(a_modificar)

            Catch ex As Exception
            End Try

            n_s = "DELETE FROM CLIENTES WHERE id = @id;"
            Dim commandEliminar As MySqlCommand
            commandEliminar = New MySqlCommand()
            commandEliminar.CommandText = n_s
            commandEliminar.CommandType = CommandType.Text
            commandEliminar.Parameters.AddWithValue("@id", a_modificar)
            commandEliminar.Connection = Form1.dbCon
            ' If this delete throws, the handler stops without the confirmation message or the
            ' list refresh.
            commandEliminar.ExecuteNonQuery()

            MsgBox("Datos Borrados.")

            ' The list is refreshed while dbCon is still open, and the connection is closed
            ' afterwards.
            Form1.llenarCLIENTES_nuevo()
            Form1.dbCon.Close()
          End If

        Case "2"
          ' The French, English and default branches repeat the Spanish steps exactly, with only
          ' the texts changed, so any change to the delete sequence has to be made in all four.
          If MessageBox.Show("Etes-vous sûr que vous voulez supprimer " + desc_a_modificar + " ID con " + num7 + " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
            Try
              ELIMINAR_DOCUMENTOS_DE_USUARIO(DNI_A_ELIMINAR)
            Catch

            End Try
            Try
              ELIMINAR_Dependientes(a_modificar)
            Catch ex As Exception
            End Try

            If Form1.dbCon IsNot Nothing Then
              Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()

            Try
              NSDK.NSDK_DelUser(a_modificar)

            Catch ex As Exception
            End Try

            n_s = "DELETE FROM CLIENTES WHERE id = @id;"
            Dim commandEliminar As MySqlCommand
            commandEliminar = New MySqlCommand()
            commandEliminar.CommandText = n_s
            commandEliminar.CommandType = CommandType.Text
            commandEliminar.Parameters.AddWithValue("@id", a_modificar)
            commandEliminar.Connection = Form1.dbCon
            commandEliminar.ExecuteNonQuery()

            MsgBox("Supprimé de données.")

            Form1.llenarCLIENTES_nuevo()
            Form1.dbCon.Close()
          End If

        Case "3"
          If MessageBox.Show("Are you sure you want to delete " + desc_a_modificar + " with ID " + num7 + " ?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
            Try
              ELIMINAR_DOCUMENTOS_DE_USUARIO(DNI_A_ELIMINAR)
            Catch

            End Try
            Try
              ELIMINAR_Dependientes(a_modificar)
            Catch ex As Exception
            End Try

            If Form1.dbCon IsNot Nothing Then
              Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()

            Try
              NSDK.NSDK_DelUser(a_modificar)

            Catch ex As Exception
            End Try

            n_s = "DELETE FROM CLIENTES WHERE id = @id;"
            Dim commandEliminar As MySqlCommand
            commandEliminar = New MySqlCommand()
            commandEliminar.CommandText = n_s
            commandEliminar.CommandType = CommandType.Text
            commandEliminar.Parameters.AddWithValue("@id", a_modificar)
            commandEliminar.Connection = Form1.dbCon
            commandEliminar.ExecuteNonQuery()

            MsgBox("Deleted data.")

            Form1.llenarCLIENTES_nuevo()
            Form1.dbCon.Close()
          End If

        Case Else
          If MessageBox.Show("¿Esta seguro de que desea eliminar " + desc_a_modificar + " con ID " + num7 + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
            Try
              ELIMINAR_DOCUMENTOS_DE_USUARIO(DNI_A_ELIMINAR)
            Catch

            End Try
            Try
              ELIMINAR_Dependientes(a_modificar)
            Catch ex As Exception
            End Try

            If Form1.dbCon IsNot Nothing Then
              Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()

            Try
              NSDK.NSDK_DelUser(a_modificar)

            Catch ex As Exception
            End Try

            n_s = "DELETE FROM CLIENTES WHERE id = @id;"
            Dim commandEliminar As MySqlCommand
            commandEliminar = New MySqlCommand()
            commandEliminar.CommandText = n_s
            commandEliminar.CommandType = CommandType.Text
            commandEliminar.Parameters.AddWithValue("@id", a_modificar)
            commandEliminar.Connection = Form1.dbCon
            commandEliminar.ExecuteNonQuery()

            MsgBox("Datos Borrados.")

            Form1.llenarCLIENTES_nuevo()
            Form1.dbCon.Close()
          End If
      End Select

    End If

  End Sub


  Private Sub Button5_Click(sender As Object, e As EventArgs)

  End Sub

  Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
    alta_Cliente()
  End Sub

  Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
    LIST_CLIE()
  End Sub
  ''' <summary>
  ''' Opens listclie for the selected client without blocking. It adjusts panels from np, optionally
  ''' starts the PCR connection, fills the lookup lists and loads the row through cargar_datos. It
  ''' then adds or removes the TabPage3 tab and, when np is "1", lets showgrid_doc_list_clie fill
  ''' that tab from the loaded DNI.
  ''' </summary>
  Sub LIST_CLIE()
    If a_modificar = "" Then
      Select Case My.Settings.idioma
        Case "1"
          MsgBox("Seleccione Cliente a Modificar")
        Case "2"
          MsgBox("Sélectionnez Client pour modifier")
        Case "3"
          MsgBox("Select Client to Modify")
        Case Else
          MsgBox("Seleccione Cliente a Modificar")
      End Select
    Else

      Select Case My.Settings.idioma
        Case "1"
          If My.Settings.impresora <> "" AndAlso My.Settings.impresora <> "Ninguna" Then
            listclie.Button6.Enabled = True
          End If
        Case "2"
          If My.Settings.impresora <> "" AndAlso My.Settings.impresora <> "Aucun" Then
            listclie.Button6.Enabled = True
          End If
        Case "3"
          If My.Settings.impresora <> "" AndAlso My.Settings.impresora <> "None" Then
            listclie.Button6.Enabled = True
          End If
        Case Else
          If My.Settings.impresora <> "" AndAlso My.Settings.impresora <> "Ninguna" Then
            listclie.Button6.Enabled = True
          End If
      End Select
      If My.Settings.np = "1" Then
        listclie.p_n_n_1.Visible = False
        listclie.GroupBox4.Visible = False
      Else

        listclie.p_n_n_1.Visible = True
      End If
      ' A failure filling the birth provinces is ignored, so the form still opens.
      Try
        Form1.llenar_PROVINCIAS_LIST_nacimientos_CLIENTES_LOCODE("ES")
      Catch ex As Exception

      End Try

      If My.Settings.USAR_PCR = "1" Then
        listclie.conectar_pcr()
        listclie.Timer2.Enabled = True
      End If
      If My.Settings.np = "1" Then
        listclie.Button37.Visible = True
        listclie.Panel_invi_sara.Visible = True
        Form1.llenar_tipo_invitacion_LIST()
      End If


      ' Unlike in cargar_sig_clie, an exception from cmdLoadDB_Click is not caught here and stops
      ' the whole open.
      Form1.cmdLoadDB_Click()
      Form1.llenarTIPO_CLIENTE()
      Form1.llenarFORMAS_DE_PAGO()
      If My.Settings.np = "1" Then
        Form1.llenar_PAISES_LIST_cliente_LOCODE()
      Else
        Form1.llenar_PAISES_list_cliente()
      End If
      ' The form is made visible before cargar_datos fills it and before cambios_realizados is
      ' cleared.
      listclie.Show()
      listclie.reset_datos()
      cargar_datos(a_modificar)
      Form1.llenarLOCALES_clie()

      listclie.llenar_vendedores()

      ' Setting TabPage3.Parent to the TabControl adds the tab, and setting it to Nothing removes
      ' it, so the tab exists only when np is "1".
      If My.Settings.np = "1" Then
        listclie.Panel_HOJAS.Visible = True
        listclie.TabPage3.Parent = listclie.TabControl1
      Else
        listclie.Panel_HOJAS.Visible = False
        listclie.TabPage3.Parent = Nothing
      End If
      If My.Settings.no_usa_huella = "1" Then
        listclie.CheckBox2.Checked = True
        listclie.CheckBox2.Enabled = False
      Else
        listclie.CheckBox2.Checked = False
        listclie.CheckBox2.Enabled = True
      End If
      If My.Settings.modo_domiciliacion = False Then
        listclie.Button5.Enabled = True
      Else
        listclie.Button5.Enabled = False
      End If
      listclie.TabControl1.SelectedTab = listclie.TabPage1

      ' Cleared after all the loading above, so the values cargar_datos just wrote do not count as
      ' user changes.
      listclie.cambios_realizados = False

      listclie.Show()
      ' TabPage3 is selected while its grid is filled from the loaded DNI, then TabPage1 is
      ' selected again, so the user ends up on the first tab.
      Try
        listclie.TabControl1.SelectedTab = listclie.TabPage3
        If My.Settings.np = "1" Then
          Form1.showgrid_doc_list_clie(listclie.DNI.Text)
        End If
        listclie.TabControl1.SelectedTab = listclie.TabPage1


      Catch

      End Try
    End If

  End Sub

  ''' <summary>
  ''' Uses the same confirmation and ID padding as Button3_Click, but this path deletes only the
  ''' CLIENTES row. Documents, dependent links and the NSDK user are left in place.
  ''' </summary>
  Private Sub EliminarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EliminarToolStripMenuItem.Click
    Dim n_s As String
    If a_modificar = "" Then
      Select Case My.Settings.idioma
        Case "1"
          MsgBox("Seleccione Cliente a Eliminar")
        Case "2"
          MsgBox("Sélectionnez Client pour supprimer")
        Case "3"
          MsgBox("Select Client to Delete")
        Case Else
          MsgBox("Seleccione Cliente a Eliminar")
      End Select
    Else

      Dim num7 As String

      num7 = a_modificar

      While Len(num7) < 4
        num7 = "0" + num7
      End While

      Select Case My.Settings.idioma
        Case "1"
          If MessageBox.Show("¿Esta seguro de que desea eliminar " + desc_a_modificar + " con ID " + num7 + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then

            If Form1.dbCon IsNot Nothing Then
              Form1.dbCon.Close()
            End If
            ' Open is not wrapped in a Try here, so a connection failure leaves the handler before
            ' anything is deleted.
            Form1.dbCon.Open()

            n_s = "DELETE FROM CLIENTES WHERE id = @id;"
            Dim commandEliminar As MySqlCommand
            commandEliminar = New MySqlCommand()
            commandEliminar.CommandText = n_s
            commandEliminar.CommandType = CommandType.Text
            commandEliminar.Parameters.AddWithValue("@id", a_modificar)
            commandEliminar.Connection = Form1.dbCon
            commandEliminar.ExecuteNonQuery()

            MsgBox("Datos Borrados.")

            Form1.llenarCLIENTES_nuevo()
            Form1.dbCon.Close()
          End If

        Case "2"
          If MessageBox.Show("Etes-vous sûr que vous voulez supprimer " + desc_a_modificar + " ID con" + num7 + " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then

            If Form1.dbCon IsNot Nothing Then
              Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()

            n_s = "DELETE FROM CLIENTES WHERE id = @id;"
            Dim commandEliminar As MySqlCommand
            commandEliminar = New MySqlCommand()
            commandEliminar.CommandText = n_s
            commandEliminar.CommandType = CommandType.Text
            commandEliminar.Parameters.AddWithValue("@id", a_modificar)
            commandEliminar.Connection = Form1.dbCon
            commandEliminar.ExecuteNonQuery()

            MsgBox("Supprimé de données.")

            Form1.llenarCLIENTES_nuevo()
            Form1.dbCon.Close()
          End If


        Case "3"
          If MessageBox.Show("Are you sure you want to delete " + desc_a_modificar + " with ID " + num7 + "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then

            If Form1.dbCon IsNot Nothing Then
              Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()

            n_s = "DELETE FROM CLIENTES WHERE id = @id;"
            Dim commandEliminar As MySqlCommand
            commandEliminar = New MySqlCommand()
            commandEliminar.CommandText = n_s
            commandEliminar.CommandType = CommandType.Text
            commandEliminar.Parameters.AddWithValue("@id", a_modificar)
            commandEliminar.Connection = Form1.dbCon
            commandEliminar.ExecuteNonQuery()

            MsgBox("deleted data.")

            Form1.llenarCLIENTES_nuevo()
            Form1.dbCon.Close()
          End If
        Case Else
          If MessageBox.Show("¿Esta seguro de que desea eliminar " + desc_a_modificar + " con ID " + num7 + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then

            If Form1.dbCon IsNot Nothing Then
              Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()

            n_s = "DELETE FROM CLIENTES WHERE id = @id;"
            Dim commandEliminar As MySqlCommand
            commandEliminar = New MySqlCommand()
            commandEliminar.CommandText = n_s
            commandEliminar.CommandType = CommandType.Text
            commandEliminar.Parameters.AddWithValue("@id", a_modificar)
            commandEliminar.Connection = Form1.dbCon
            commandEliminar.ExecuteNonQuery()

            MsgBox("Datos Borrados.")

            Form1.llenarCLIENTES_nuevo()
            Form1.dbCon.Close()
          End If
      End Select

    End If

  End Sub

  ''' <summary>
  ''' Every text change runs realizar_busqueda, which always searches without the CheckBox2 mode;
  ''' Button22 and CheckBox2 are the paths that switch to realizar_busqueda_invi.
  ''' </summary>
  Private Sub que_TextChanged(sender As Object, e As EventArgs) Handles que.TextChanged
    realizar_busqueda()

  End Sub

  Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click


    ' CheckBox2 chooses between the two search routines; both read the search text from que.
    If CheckBox2.Checked Then
      realizar_busqueda_invi()
    Else


      realizar_busqueda()
    End If


  End Sub

  Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
    ' When ini.com_com is "LISTADO", closing this window also calls Form1.salir. Otherwise the
    ' form is only hidden, so fields such as a_modificar keep their values for the next time it is
    ' shown.
    If ini.com_com = "LISTADO" Then
      Form1.salir()
    End If
    Me.Hide()
  End Sub

  ''' <summary>
  ''' Opens altacliente with less setup than alta_Cliente: it enables the print button, fills only
  ''' the client types and the next code, and shows the form. It does not check the client limit,
  ''' set panel visibility or apply the np and no_usa_huella settings, and it writes the sign-up
  ''' date as year-month-day instead of day-month-year.
  ''' </summary>
  Private Sub Añadir_Click(sender As Object, e As EventArgs) Handles Añadir.Click

    Select Case My.Settings.idioma
      Case "1"
        If My.Settings.impresora <> "" AndAlso My.Settings.impresora <> "Ninguna" Then
          altacliente.Button5.Enabled = True
        End If

      Case "2"
        If My.Settings.impresora <> "" AndAlso My.Settings.impresora <> "Aucun" Then
          altacliente.Button5.Enabled = True
        End If
      Case "3"
        If My.Settings.impresora <> "" AndAlso My.Settings.impresora <> "None" Then
          altacliente.Button5.Enabled = True
        End If

      Case Else
        If My.Settings.impresora <> "" AndAlso My.Settings.impresora <> "Ninguna" Then
          altacliente.Button5.Enabled = True
        End If
    End Select
    Form1.llenarTIPO_CLIENTE()


    altacliente.faltaalta.Text = Format(Now.Date, "yyyy-MM-dd")


    altacliente.ncod.Text = Form1.ultcli()
    altacliente.ShowDialog()
  End Sub

  ''' <summary>
  ''' Opens listclie modally for the selected client, with less setup than LIST_CLIE: no np panel
  ''' changes, no TabPage3 handling and always the non-LOCODE country list.
  ''' </summary>
  Private Sub Modificar_Click(sender As Object, e As EventArgs) Handles Modificar.Click

    If a_modificar = "" Then
      Select Case My.Settings.idioma
        Case "1"
          MsgBox("Seleccione Cliente a Modificar")
        Case "2"
          MsgBox("Sélectionnez Client pour modifier")
        Case "3"
          MsgBox("Select Client to Modify")
        Case Else
          MsgBox("Seleccione Cliente a Modificar")
      End Select

    Else

      Select Case My.Settings.idioma
        Case "1"
          If My.Settings.impresora <> "" AndAlso My.Settings.impresora <> "Ninguna" Then
            listclie.Button6.Enabled = True
          End If
        Case "2"
          If My.Settings.impresora <> "" AndAlso My.Settings.impresora <> "Aucun" Then
            listclie.Button6.Enabled = True
          End If
        Case "3"
          If My.Settings.impresora <> "" AndAlso My.Settings.impresora <> "None" Then
            listclie.Button6.Enabled = True
          End If
        Case Else
          If My.Settings.impresora <> "" AndAlso My.Settings.impresora <> "Ninguna" Then
            listclie.Button6.Enabled = True
          End If
      End Select

      Form1.cmdLoadDB_Click()

      Form1.llenarTIPO_CLIENTE()
      Form1.llenarFORMAS_DE_PAGO()
      Form1.llenar_PAISES_list_cliente()


      listclie.reset_datos()
      cargar_datos(a_modificar)

      If My.Settings.no_usa_huella = "1" Then
        listclie.CheckBox2.Checked = True
        listclie.CheckBox2.Enabled = False
      Else
        listclie.CheckBox2.Checked = False
        listclie.CheckBox2.Enabled = True
      End If

      ' ShowDialog blocks until listclie closes, so the click handler ends only after the detail
      ' form is finished.
      listclie.ShowDialog()
    End If

  End Sub

  ''' <summary>
  ''' Same behaviour as EliminarToolStripMenuItem_Click: after confirmation it deletes only the
  ''' CLIENTES row and refreshes the list.
  ''' </summary>
  Private Sub Eliminar_Click(sender As Object, e As EventArgs) Handles Eliminar.Click

    If a_modificar = "" Then
      Select Case My.Settings.idioma
        Case "1"
          MsgBox("Seleccione Cliente a Eliminar")
        Case "2"
          MsgBox("Sélectionnez Client pour supprimer")
        Case "3"
          MsgBox("Select Client to Delete")
        Case Else
          MsgBox("Seleccione Cliente a Eliminar")
      End Select
    Else
      Dim num7 As String

      num7 = a_modificar

      While Len(num7) < 4
        num7 = "0" + num7
      End While

      Select Case My.Settings.idioma
        Case "1"
          If MessageBox.Show("¿Esta seguro de que desea eliminar " + desc_a_modificar + " con ID " + num7 + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then

            If Form1.dbCon IsNot Nothing Then
              Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()

            Dim n_s As String
            n_s = "DELETE FROM CLIENTES WHERE id = @id;"
            Dim commandEliminar As MySqlCommand
            commandEliminar = New MySqlCommand()
            commandEliminar.CommandText = n_s
            commandEliminar.CommandType = CommandType.Text
            commandEliminar.Parameters.AddWithValue("@id", a_modificar)
            commandEliminar.Connection = Form1.dbCon
            commandEliminar.ExecuteNonQuery()

            MsgBox("Datos Borrados.")

            Form1.llenarCLIENTES_nuevo()
            Form1.dbCon.Close()
          End If


        Case "2"
          If MessageBox.Show("Etes-vous sûr que vous voulez supprimer " + desc_a_modificar + " ID con" + num7 + " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then

            If Form1.dbCon IsNot Nothing Then
              Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()

            Dim n_s As String
            n_s = "DELETE FROM CLIENTES WHERE id = @id;"
            Dim commandEliminar As MySqlCommand
            commandEliminar = New MySqlCommand()
            commandEliminar.CommandText = n_s
            commandEliminar.CommandType = CommandType.Text
            commandEliminar.Parameters.AddWithValue("@id", a_modificar)
            commandEliminar.Connection = Form1.dbCon
            commandEliminar.ExecuteNonQuery()

            MsgBox("Supprimé de données.")

            Form1.llenarCLIENTES_nuevo()
            Form1.dbCon.Close()
          End If
        Case "3"
          If MessageBox.Show("Are you sure you want to delete" + desc_a_modificar + "with ID" + num7 + "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then

            If Form1.dbCon IsNot Nothing Then
              Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()

            Dim n_s As String
            n_s = "DELETE FROM CLIENTES WHERE id = @id;"
            Dim commandEliminar As MySqlCommand
            commandEliminar = New MySqlCommand()
            commandEliminar.CommandText = n_s
            commandEliminar.CommandType = CommandType.Text
            commandEliminar.Parameters.AddWithValue("@id", a_modificar)
            commandEliminar.Connection = Form1.dbCon
            commandEliminar.ExecuteNonQuery()

            MsgBox("deleted data.")

            Form1.llenarCLIENTES_nuevo()
            Form1.dbCon.Close()
          End If
        Case Else
          If MessageBox.Show("¿Esta seguro de que desea eliminar " + desc_a_modificar + " con ID " + num7 + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then

            If Form1.dbCon IsNot Nothing Then
              Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()

            Dim n_s As String
            n_s = "DELETE FROM CLIENTES WHERE id = @id;"
            Dim commandEliminar As MySqlCommand
            commandEliminar = New MySqlCommand()
            commandEliminar.CommandText = n_s
            commandEliminar.CommandType = CommandType.Text
            commandEliminar.Parameters.AddWithValue("@id", a_modificar)
            commandEliminar.Connection = Form1.dbCon
            commandEliminar.ExecuteNonQuery()

            MsgBox("Datos Borrados.")

            Form1.llenarCLIENTES_nuevo()
            Form1.dbCon.Close()
          End If
      End Select

    End If
  End Sub

  Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
    ' Hands the grid, with whatever rows the last search left in it, to Form1.Exportar.
    Form1.Exportar(DataGrid4)
  End Sub

  Private Sub ExportarAExcelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportarAExcelToolStripMenuItem.Click
    Form1.Exportar(DataGrid4)
  End Sub

  Private Sub Button5_Click_1(sender As Object, e As EventArgs) Handles Button5.Click
    ' Opens the correo form modally; the menu item below does the same.
    correo.ShowDialog()
  End Sub

  Private Sub EnviarEmailsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnviarEmailsToolStripMenuItem.Click
    correo.ShowDialog()
  End Sub

  Private Sub CLIENTES_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    ' CheckBox2, which switches searches to realizar_busqueda_invi, is visible only when np is
    ' "1".
    If My.Settings.np = "1" Then
      CheckBox2.Visible = True
    Else
      CheckBox2.Visible = False
    End If

  End Sub

  ''' <summary>
  ''' A double-click on cell content stores the row the same way a single click does, then opens the
  ''' detail form. CellDoubleClick below does the same, and for a double-click on content both
  ''' handlers run, each calling LIST_CLIE.
  ''' </summary>
  Private Sub DataGrid4_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick
    If e.RowIndex < 0 Then Exit Sub
    Dim idtr As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

    If idtr.ToString = "" Then Exit Sub

    Dim bs As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
    a_modificar = Str(bs)
    a_modificar = a_modificar.Trim

    desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(2).Value & " " & DataGrid4.Rows(e.RowIndex).Cells(3).Value & " " & DataGrid4.Rows(e.RowIndex).Cells(4).Value

    DNI_A_ELIMINAR = Convert.ToString(DataGrid4.Rows(e.RowIndex).Cells(11).Value)
    DNI_A_ELIMINAR = DNI_A_ELIMINAR.Trim
    LIST_CLIE()
  End Sub

  Private Sub DataGrid4_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick
    If e.RowIndex < 0 Then Exit Sub
    Dim idtr As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

    If idtr.ToString = "" Then Exit Sub

    Dim bs As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
    a_modificar = Str(bs)
    a_modificar = a_modificar.Trim

    desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(2).Value & " " & DataGrid4.Rows(e.RowIndex).Cells(3).Value & " " & DataGrid4.Rows(e.RowIndex).Cells(4).Value
    DNI_A_ELIMINAR = Convert.ToString(DataGrid4.Rows(e.RowIndex).Cells(11).Value)
    DNI_A_ELIMINAR = DNI_A_ELIMINAR.Trim

    LIST_CLIE()
  End Sub

  Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
    ' Changing CheckBox1 reruns the standard search with the new flag, even while CheckBox2 is
    ' checked.
    realizar_busqueda()
  End Sub

  ''' <summary>
  ''' Passes the search text with "1" when CheckBox1 is checked and "0" otherwise. For example,
  ''' typing "gar" with CheckBox1 checked calls showgridbus_list_clie("gar", "1").
  ''' </summary>
  Sub realizar_busqueda()
    Dim m As String = ""
    If CheckBox1.Checked = True Then
      m = "1"
    Else
      m = "0"
    End If

    Form1.showgridbus_list_clie(que.Text, m)

  End Sub

  Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
    ' The client type list for the import is filled before the modal import dialog opens; the menu
    ' item below does the same.
    Form1.llenarTIPO_CLIENTE_importacion()
    Importar_desde_Excel.ShowDialog()
  End Sub

  Private Sub ImportarDesdeExcelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportarDesdeExcelToolStripMenuItem.Click
    Form1.llenarTIPO_CLIENTE_importacion()
    Importar_desde_Excel.ShowDialog()
  End Sub

  Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
    If CheckBox2.Checked Then
      realizar_busqueda_invi()
    Else

      realizar_busqueda()
    End If
  End Sub
  ''' <summary>
  ''' Searches with the text alone; in this mode CheckBox1 is not passed.
  ''' </summary>
  Sub realizar_busqueda_invi()


    Form1.showgridbus_list_clie_invi(que.Text)


  End Sub
End Class
