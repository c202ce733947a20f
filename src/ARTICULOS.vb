' Drives the article list window. DataGrid4 shows the articles, and a click stores the row's ID
' and description in a_modificar and desc_a_modificar, which the modify and delete commands then
' act on. Adding and modifying fill lists through Form1 and then open alta_articulo or listart
' modally, while cargar_datos copies one ARTICULOS row into listart's controls over the shared
' Form1.dbCon connection. The same window also works as a picker: when another form is placed in
' reclamado_por, a double-click copies the row into the respuesta fields, resets reclamado_por to
' Me and hides the window. Changes to the family combo and the search box rebuild the grid through
' Form1.
Imports MySql.Data.MySqlClient
Imports System.ComponentModel
Imports System
Imports System.Management
Imports System.Data
Imports System.IO.Ports
Imports System.Security.Cryptography
Imports System.Drawing.Printing
Imports PdfSharp.Pdf
Imports PdfSharp.Drawing
Imports PdfSharp
Imports System.Drawing.Imaging
Imports System.Web
Imports System.Web.UI
Imports ThoughtWorks.QRCode.Codec
Imports System.Security.Permissions

Public Class ARTICULOS
    ''' <summary>
    ''' Form that asked for an article. While it is Me, double-clicking a row opens the editor. When
    ''' it holds any other form, the double-click returns the row through the respuesta fields
    ''' instead and then sets this field back to Me, so the next opening is a plain listing unless a
    ''' caller sets it again.
    ''' </summary>
    Public reclamado_por As Form = Me
    ''' <summary>
    ''' Set from outside before a pick. CellDoubleClick compares it to the literal "CLIENTES" to
    ''' decide which column supplies the price.
    ''' </summary>
    Public ORIGEN As String
    ''' <summary>
    ''' Results of a pick, written as trimmed text by CellDoubleClick just before the form hides.
    ''' Nothing here clears them, so they keep the last pick until the next one overwrites them.
    ''' </summary>
    Public respuesta_desc As String
    Public respuesta_ref As String
    Public respuesta_precio_sin_iva As String
    Public respuesta_tipo_iva As String
    Public respuesta_id As String

    ''' <summary>
    ''' ID of the last clicked row, stored as trimmed text. The empty string means no selection: the
    ''' modify and delete commands then show a prompt instead of acting, and a pick by double-click
    ''' sets it back to empty.
    ''' </summary>
    Public a_modificar As String = ""
    ''' <summary>
    ''' Description shown in the delete confirmation. It is whatever the last click stored alongside
    ''' a_modificar.
    ''' </summary>
    Public desc_a_modificar As String
    ''' <summary>
    ''' Stores the clicked row as the current selection. Header clicks arrive with RowIndex -1 and
    ''' are ignored, as are rows whose first cell gives empty text, so the previous selection stays
    ''' in place.
    ''' </summary>
    Private Sub DataGrid4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        ' Obtenemos el valor de la columna del artículo
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim respuesta As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        ' Verificamos si la respuesta está vacía
        If respuesta.ToString = "" Then
            Exit Sub
        End If

        ' Obtenemos el valor de la columna del artículo
        Dim respuesta_art As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' Str writes a non-negative number with a leading space for the sign, e.g. 25 becomes "
        ' 25". Trim removes that space so the ID pads and compares as plain digits.
        a_modificar = Str(respuesta_art)
        a_modificar = a_modificar.Trim
        ' Column 1 is taken as the description that the delete prompt shows next to the ID.
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim
    End Sub
    ''' <summary>
    ''' Same selection logic as CellClick, for clicks on a cell's content. One click can raise both
    ''' events, and both store the same values, so running twice changes nothing.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        ' Obtenemos el valor de la columna del artículo
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim respuesta As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        ' Verificamos si la respuesta está vacía
        If respuesta.ToString = "" Then
            Exit Sub
        End If

        ' Obtenemos el valor de la columna del artículo
        Dim respuesta_art As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        a_modificar = Str(respuesta_art)
        a_modificar = a_modificar.Trim
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim
    End Sub


    ''' <summary>
    ''' Prepares alta_articulo for a new article and opens it modally. All the lists are filled and
    ''' the code is set before the limit check, so a blocked attempt has still refreshed them; only
    ''' the dialog itself is withheld.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


        Form1.llenar_ivas_ventanas()
        Try
            ' Int of the stored default IVA index. A non-numeric text or an index past the filled
            ' list throws, and the empty Catch then leaves the combo on its current selection.
            alta_articulo.iva.SelectedIndex = Int(Form1.index_iva_d.Text)

        Catch ex As Exception

        End Try


        ' The setting is compared as text, so only exactly "1" shows Label77.
        If My.Settings.automatizar_crear_ingrediente = "1" Then
            alta_articulo.Label77.Visible = True
        Else
            alta_articulo.Label77.Visible = False
        End If


        Form1.llenarfamart()
        Form1.llenar_Proveedores_alta_ARTICULOS()
        Form1.llenaringaltaart()

        Form1.llenar_TALLAS_ventanas()
        Form1.llenar_COLORES_ventanas()

        ' The code field gets Form1.ultart's value before the limit check, so it is filled even
        ' when the check then stops the dialog.
        alta_articulo.cod.Text = Form1.ultart()


        ' The label texts "Ilimitado" and "Unlimited" skip the limit. Otherwise the block triggers
        ' only when the current count is strictly greater than the maximum: with a maximum of 100,
        ' a count of 100 still opens the dialog and a count of 101 stops it.
        If alta_articulo.n_max_art.Text <> "Ilimitado" And alta_articulo.n_max_art.Text <> "Unlimited" And alta_articulo.n_max_art.Text <> "Ilimitado" Then
            If Int(alta_articulo.n_art_act.Text) > Int(alta_articulo.n_max_art.Text) Then
                ' Message language follows My.Settings.idioma: "1" Spanish, "2" French, "3"
                ' English, and any other value falls back to Spanish.
                Select Case My.Settings.idioma
                    Case "1" 'espanol
                        MsgBox("Alcanzo el Numero maximo de ARTICULOS." + vbCrLf + "Si desea Aumentar sus capacidades adquiera una version superior de su D-TPV." + vbCrLf + "Pongase en contacto con Velnenix.")
                    Case "2" 'Frances
                        MsgBox("Frapper le maximum d'ouvrages." + vbCrLf + "Si vous voulez augmenter votre capacité d'acquérir une version supérieure de son D-TPV." + vbCrLf + "S'il vous plaît Velnenix contact.")
                    Case "3" 'Ingles
                        MsgBox("hit the maximum number of items." + vbCrLf + "If you want to increase your capacity to acquire a superior version of its D-TPV." + vbCrLf + "Please contact Velnenix.")
                    Case Else 'Español
                        MsgBox("Alcanzo el Numero maximo de ARTICULOS." + vbCrLf + "Si desea Aumentar sus capacidades adquiera una version superior de su D-TPV." + vbCrLf + "Pongase en contacto con Velnenix.")
                End Select

                Exit Sub
            End If
        Else

        End If
        ' The stock filter code passed to Form1.showgridbus_alta_tag is "0" when alta_articulo's
        ' RadioButton3 is checked and "1" otherwise.
        Dim filtro_stock As String
        If alta_articulo.RadioButton3.Checked Then
            filtro_stock = "0"
        Else
            filtro_stock = "1"
        End If
        ' The subfamily combo is shown only when usa_sub is exactly "1".
        If My.Settings.usa_sub = "1" Then
            alta_articulo.subfam.Visible = True
        Else
            alta_articulo.subfam.Visible = False
        End If

        Form1.showgridbus_alta_tag(filtro_stock)
        ' ShowDialog blocks until alta_articulo closes, so nothing more in this window runs while
        ' the new article is being entered.
        alta_articulo.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens listart to edit the article in a_modificar, and shows a prompt instead when nothing is
    ''' selected.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        If a_modificar = "" Then

            Select Case My.Settings.idioma
                Case "1" 'espanol
                    MsgBox("Seleccione Articulo a Modificar")
                Case "2" 'Frances
                    MsgBox("Sélectionnez Item pour modifier")
                Case "3" 'Ingles
                    MsgBox("Select Item to Modify")
                Case Else 'Español
                    MsgBox("Seleccione Articulo a Modificar")
            End Select

        Else

            ' The IVA, family, supplier, size and colour lists are refreshed before the ID is
            ' handed to listart, so its combos hold items before any data is placed in them.
            Form1.llenar_ivas_ventanas()
            Form1.llenarfamartmod()
            Form1.llenarmodaltaart()
            Form1.llenar_Proveedores_mod_ARTICULOS()

            Form1.llenar_TALLAS_ventanas()
            Form1.llenar_COLORES_ventanas()

            listart.cod.Text = a_modificar
            ' Timer1 is switched on before ShowDialog because ShowDialog blocks this handler. The
            ' timer's ticks are then served by the dialog's own message loop.
            listart.Timer1.Enabled = True
            Dim filtro_stock As String
            If listart.RadioButton12.Checked Then
                filtro_stock = "0"
            Else
                filtro_stock = "1"
            End If
            ' Stock filter for listart's grid: "0" when its RadioButton12 is checked, "1"
            ' otherwise.
            Form1.showgridbus_list_tag(filtro_stock)

            If My.Settings.usa_sub = "1" Then
                listart.subfam.Visible = True
            Else
                listart.subfam.Visible = False
            End If

            ' Modal: control returns here only after listart closes.
            listart.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Copies one ARTICULOS row, found by ID, into listart's controls. Empty or Nothing IDs return
    ''' at once; VB compares Nothing as equal to "", so the first test alone already catches both.
    ''' listart's combos must already hold items, because fam1 to fam10 are set to index 0 and
    ''' several columns go straight into SelectedIndex, which throws for a position past the end of
    ''' the list.
    ''' </summary>
    Public Sub cargar_datos(id As String)
        If id = "" Or id Is Nothing Then
            Exit Sub
        End If


        With listart
            ' The connection is closed before Open because opening a connection that is already
            ' open throws, while closing one that is already closed does nothing.
            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()
            ' The family-slot fields are reset first, so an ID with no row, or a slot whose read
            ' fails below, shows blanks and zeros rather than the previous article's values. Other
            ' fields, such as description, flags, ingredients and the tps, tpc, cps and cpc
            ' prices, are not reset here and keep their old contents when no row matches.
            .rf1.Text = ""
            .POS.Text = ""
            .PAG.Text = ""

            .pos2.Text = ""
            .pag2.Text = ""
            .pos3.Text = ""
            .pag3.Text = ""
            .pos4.Text = ""
            .pag4.Text = ""
            .pos5.Text = ""
            .pag5.Text = ""
            .pos6.Text = ""
            .pag6.Text = ""
            .pos7.Text = ""
            .pag7.Text = ""
            .pos8.Text = ""
            .pag8.Text = ""
            .pos9.Text = ""
            .pag9.Text = ""
            .pos10.Text = ""
            .pag10.Text = ""

            ' Price fields start at "0" rather than blank, so a later numeric read of them sees a
            ' number.
            .ps1.Text = "0"
            .ps2.Text = "0"
            .ps3.Text = "0"
            .ps4.Text = "0"
            .ps5.Text = "0"
            .ps6.Text = "0"
            .ps7.Text = "0"
            .ps8.Text = "0"
            .ps9.Text = "0"

            .pc1.Text = "0"
            .pc2.Text = "0"
            .pc3.Text = "0"
            .pc4.Text = "0"
            .pc5.Text = "0"
            .pc6.Text = "0"
            .pc7.Text = "0"
            .pc8.Text = "0"
            .pc9.Text = "0"

            ' Index 0 requires each family combo to hold at least one item; otherwise setting it
            ' throws.
            .fam1.SelectedIndex = 0
            .fam2.SelectedIndex = 0
            .fam3.SelectedIndex = 0
            .fam4.SelectedIndex = 0
            .fam5.SelectedIndex = 0
            .fam6.SelectedIndex = 0
            .fam7.SelectedIndex = 0
            .fam8.SelectedIndex = 0
            .fam9.SelectedIndex = 0
            .fam10.SelectedIndex = 0

            .codigo_de_barras.Text = ""

            Dim ultima As String
            Dim comando As New MySqlCommand
            comando.Connection = Form1.dbCon
            ' Parameterised query: the ID travels as @id and is not spliced into the SQL text.
            comando.CommandText = "SELECT * FROM `ARTICULOS` WHERE `ID`=@id;"
            comando.Parameters.AddWithValue("@id", id)
            comando.CommandType = CommandType.Text
            Dim rec As IDataReader
            Dim img As Byte()
            Dim img_alta As Byte()

            rec = comando.ExecuteReader
            ' With no matching row the loop body never runs and the reset values stay. If several
            ' rows matched, each pass would overwrite the controls and the last row would win.
            While rec.Read
                .cod.Text = rec("id")
                .referencia.Text = rec("codigo")

                .desc.Text = rec("descripcion")
                .fam1.Text = rec("familia") & " "
                ' POS and PAG sit outside any Try, unlike slots 2 to 10, so a failure reading them
                ' ends cargar_datos with the exception.
                .POS.Text = rec("posicion")
                .PAG.Text = rec("pagina")
                .rf1.Text = .fam1.Text

                ' Each extra slot has its own Try, so a missing column or a DBNull that cannot
                ' become text loses only that slot. The error goes to Form1.gestion_de_error and
                ' the next slot still loads. Inside one block, a failure on familia also skips
                ' that slot's posicion and pagina.
                Try
                    .fam2.Text = rec("familia2") & " "
                    .pos2.Text = rec("posicion2")
                    .pag2.Text = rec("pagina2")

                Catch ex As Exception
                    Form1.gestion_de_error(ex.ToString)

                End Try
                Try
                    .fam3.Text = rec("familia3") & " "
                    .pos3.Text = rec("posicion3")
                    .pag3.Text = rec("pagina3")

                Catch ex As Exception

                    Form1.gestion_de_error(ex.ToString)
                End Try
                Try
                    .fam4.Text = rec("familia4") & " "
                    .pos4.Text = rec("posicion4")
                    .pag4.Text = rec("pagina4")

                Catch ex As Exception
                    Form1.gestion_de_error(ex.ToString)
                End Try
                Try
                    .fam5.Text = rec("familia5") & " "
                    .pos5.Text = rec("posicion5")
                    .pag5.Text = rec("pagina5")
                Catch ex As Exception

                    Form1.gestion_de_error(ex.ToString)
                End Try
                Try
                    .fam6.Text = rec("familia6") & " "
                    .pos6.Text = rec("posicion6")
                    .pag6.Text = rec("pagina6")
                Catch ex As Exception

                    Form1.gestion_de_error(ex.ToString)
                End Try
                Try
                    .fam7.Text = rec("familia7") & " "
                    .pos7.Text = rec("posicion7")
                    .pag7.Text = rec("pagina7")

                Catch ex As Exception
                    Form1.gestion_de_error(ex.ToString)
                End Try
                Try
                    .fam8.Text = rec("familia8") & " "
                    .pos8.Text = rec("posicion8")
                    .pag8.Text = rec("pagina8")
                Catch ex As Exception
                    Form1.gestion_de_error(ex.ToString)
                End Try
                Try
                    .fam9.Text = rec("familia9") & " "
                    .pos9.Text = rec("posicion9")
                    .pag9.Text = rec("pagina9")
                Catch ex As Exception
                    Form1.gestion_de_error(ex.ToString)
                End Try
                Try
                    .fam10.Text = rec("familia10") & " "
                    .pos10.Text = rec("posicion10")
                    .pag10.Text = rec("pagina10")
                Catch ex As Exception
                    Form1.gestion_de_error(ex.ToString)
                End Try

                ' The stored file name must be in Label1 before the image step below, which passes
                ' Label1.Text to Form1.Bytes_imagen; rut_img_calidad plays the same role for the
                ' second image.
                .Label1.Text = rec("filename") 'rut datos reales
                ' A failure here shows the full exception text in a message box instead of logging
                ' it.
                Try
                    .rut_img_calidad.Text = rec("filename_alta") 'rut DATOS REALES
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try

                ' The ps, pc, tps, tpc, cps and cpc reads have no Try. One unreadable column here
                ' ends the method, leaves the remaining controls unfilled and skips the Close at
                ' the end; the Close before Open on the next call then handles the connection left
                ' open.
                .ps1.Text = rec("ps1")
                .ps2.Text = rec("ps2")
                .ps3.Text = rec("ps3")
                .ps4.Text = rec("ps4")
                .ps5.Text = rec("ps5")
                .ps6.Text = rec("ps6")
                .ps7.Text = rec("ps7")
                .ps8.Text = rec("ps8")
                .ps9.Text = rec("ps9")


                .pc1.Text = rec("pc1")
                .pc2.Text = rec("pc2")
                .pc3.Text = rec("pc3")
                .pc4.Text = rec("pc4")
                .pc5.Text = rec("pc5")
                .pc6.Text = rec("pc6")
                .pc7.Text = rec("pc7")
                .pc8.Text = rec("pc8")
                .pc9.Text = rec("pc9")


                .tps1.Text = rec("tps1")
                .tps2.Text = rec("tps2")
                .tps3.Text = rec("tps3")
                .tps4.Text = rec("tps4")
                .tps5.Text = rec("tps5")
                .tps6.Text = rec("tps6")
                .tps7.Text = rec("tps7")
                .tps8.Text = rec("tps8")
                .tps9.Text = rec("tps9")

                .tpc1.Text = rec("tpc1")
                .tpc2.Text = rec("tpc2")
                .tpc3.Text = rec("tpc3")
                .tpc4.Text = rec("tpc4")
                .tpc5.Text = rec("tpc5")
                .tpc6.Text = rec("tpc6")
                .tpc7.Text = rec("tpc7")
                .tpc8.Text = rec("tpc8")
                .tpc9.Text = rec("tpc9")


                .cps1.Text = rec("cps1")
                .cps2.Text = rec("cps2")
                .cps3.Text = rec("cps3")
                .cps4.Text = rec("cps4")
                .cps5.Text = rec("cps5")
                .cps6.Text = rec("cps6")
                .cps7.Text = rec("cps7")
                .cps8.Text = rec("cps8")
                .cps9.Text = rec("cps9")


                .cpc1.Text = rec("cpc1")
                .cpc2.Text = rec("cpc2")
                .cpc3.Text = rec("cpc3")
                .cpc4.Text = rec("cpc4")
                .cpc5.Text = rec("cpc5")
                .cpc6.Text = rec("cpc6")
                .cpc7.Text = rec("cpc7")
                .cpc8.Text = rec("cpc8")
                .cpc9.Text = rec("cpc9")

                ' Flags are read as text, and only "1" checks the matching box, so 0, 2 or any
                ' other value leaves it unchecked. CheckBox2, CheckBox3 and CheckBox4 later decide
                ' which price tabs appear.
                ultima = rec("activo")
                Dim ultima2 As String = rec("combinable")
                Dim ultima3 As String = rec("chupito")
                Dim ultima4 As String = rec("copa")
                Dim ultima5 As String = rec("mostrar_en_carta_virtual")
                ' A missing or DBNull barcode is ignored, and the field keeps the empty text set
                ' above.
                Try
                    .codigo_de_barras.Text = rec("codigo_de_barras")
                Catch
                End Try


                If ultima = "1" Then
                    .CheckBox1.Checked = True
                Else
                    .CheckBox1.Checked = False
                End If


                If ultima2 = "1" Then
                    .CheckBox2.Checked = True
                Else
                    .CheckBox2.Checked = False
                End If


                If ultima3 = "1" Then
                    .CheckBox3.Checked = True
                Else
                    .CheckBox3.Checked = False
                End If

                If ultima4 = "1" Then
                    .CheckBox4.Checked = True
                Else
                    .CheckBox4.Checked = False
                End If

                If ultima5 = "1" Then
                    .mostrar_en_carta.Checked = True
                Else
                    .mostrar_en_carta.Checked = False
                End If

                ' These columns store positions in the combos rather than codes. The saved index
                ' is restored unchanged, so the combo lists must be filled in the same order as
                ' when the article was saved, or the selection lands on a different entry.
                .iva.SelectedIndex = rec("iva")
                .ingre_1.SelectedIndex = rec("ingrediente")
                .cant_ingre.Text = rec("cant_ingrediente")
                .ci1.SelectedIndex = rec("ingpos1")
                .ci2.SelectedIndex = rec("ingpos2")
                .ci3.SelectedIndex = rec("ingpos3")
                .ci4.SelectedIndex = rec("ingpos4")
                .ci5.SelectedIndex = rec("ingpos5")
                .ci6.SelectedIndex = rec("ingpos6")
                .ci7.SelectedIndex = rec("ingpos7")
                .ci8.SelectedIndex = rec("ingpos8")
                .ci9.SelectedIndex = rec("ingpos9")
                .ci17.SelectedIndex = rec("ingpos17")
                .ci16.SelectedIndex = rec("ingpos16")
                .ci15.SelectedIndex = rec("ingpos15")
                .ci14.SelectedIndex = rec("ingpos14")
                .ci13.SelectedIndex = rec("ingpos13")
                .ci12.SelectedIndex = rec("ingpos12")
                .ci11.SelectedIndex = rec("ingpos11")
                .ci10.SelectedIndex = rec("ingpos10")

                ' Ingredient quantities go into c1 to c17, paired by number with the ci1 to ci17
                ' ingredient combos set above.
                .c1.Text = rec("ingcant1")
                .c2.Text = rec("ingcant2")
                .c3.Text = rec("ingcant3")
                .c4.Text = rec("ingcant4")
                .c5.Text = rec("ingcant5")
                .c6.Text = rec("ingcant6")
                .c7.Text = rec("ingcant7")
                .c8.Text = rec("ingcant8")
                .c9.Text = rec("ingcant9")
                .c10.Text = rec("ingcant10")
                .c11.Text = rec("ingcant11")
                .c12.Text = rec("ingcant12")
                .c13.Text = rec("ingcant13")
                .c14.Text = rec("ingcant14")
                .c15.Text = rec("ingcant15")
                .c16.Text = rec("ingcant16")
                .c17.Text = rec("ingcant17")

                ' Failures on fabricante and unidades_o_medida are ignored silently, while a
                ' failure on descripcion_Alta shows a message box.
                Try
                    .Fabricante.Text = rec("fabricante")
                Catch ex As Exception

                End Try
                Try

                    .descripcion_alta.Text = rec("descripcion_Alta")
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try

                Try
                    .medida.Text = rec("unidades_o_medida")
                Catch ex As Exception

                End Try

                ' Only these three stored texts select a radio button. Any other value leaves
                ' Unidades, Kg and ltr as the previous article left them.
                Select Case rec("unidad_medida")
                    Case "Unidad/es"
                        .Unidades.Checked = True
                    Case "Kg/s"
                        .Kg.Checked = True
                    Case "Ltr/s"
                        .ltr.Checked = True
                End Select

                ' The blob, together with the file name read earlier, goes to Form1.Bytes_imagen
                ' with the target picture box. A DBNull or non-binary column fails the Byte()
                ' cast, and any error clears the picture instead of leaving the previous article's
                ' image.
                Try


                    img = rec("imagen") 'DATOS REALES
                    Form1.Bytes_imagen(img, .Label1.Text, .PictureBox1)
                Catch
                    .PictureBox1.Image = Nothing
                End Try

                Try

                    img_alta = rec("imagen_alta") 'DATOS REALES

                    Form1.Bytes_imagen(img_alta, .rut_img_calidad.Text, .PictureBox2)
                Catch
                    .PictureBox2.Image = Nothing
                End Try

            End While


            ' After loading, the combinable, chupito and copa boxes decide whether their price
            ' tabs are attached to the Precio tab control. Setting Parent to Nothing detaches the
            ' page but keeps the object, so a later article with the flag set can attach it again.
            ' For example, with only chupito set, TabPage3 is attached and TabPage2 and TabPage4
            ' are removed.
            If .CheckBox2.Checked Then
                .TabPage2.Parent = .Precio
            Else
                .TabPage2.Parent = Nothing
            End If

            If .CheckBox3.Checked Then
                .TabPage3.Parent = .Precio
            Else
                .TabPage3.Parent = Nothing
            End If
            If .CheckBox4.Checked Then
                .TabPage4.Parent = .Precio
            Else
                .TabPage4.Parent = Nothing
            End If
        End With

        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Deletes the selected article after a Yes/No confirmation in the configured language. With
    ''' nothing selected it only shows a prompt.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If a_modificar = "" Then

            Select Case My.Settings.idioma
                Case "1" 'espanol
                    MsgBox("Seleccione el Articulo a Eliminar")
                Case "2" 'Frances
                    MsgBox("Sélectionnez l'élément à supprimer")
                Case "3" 'Ingles
                    MsgBox("Select the item to delete")
                Case Else 'Español
                    MsgBox("Seleccione el Articulo a Eliminar")
            End Select
        Else
            ' The ID is padded with leading zeros to four characters, for the prompt only: "7"
            ' shows as "0007", while "12345" stays as it is. The DELETE still uses the unpadded
            ' a_modificar.
            Dim longitud_id As String = a_modificar
            While Len(longitud_id) < 4
                longitud_id = "0" & longitud_id
            End While

            Select Case My.Settings.idioma
                Case "1" 'espanol
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " + desc_a_modificar + " con ID " + longitud_id + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        ' Close before Open, as in cargar_datos, keeps Open from throwing on a
                        ' connection left open.
                        If Not Form1.dbCon Is Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            'Fichas
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)

                        End Try
                        Dim query As String
                        query = "DELETE FROM ARTICULOS WHERE id = @id;"
                        Dim comando As MySqlCommand = New MySqlCommand()
                        comando.CommandText = query
                        comando.CommandType = CommandType.Text
                        comando.Connection = Form1.dbCon
                        ' The delete is keyed on the stored ID text. If no row has it, nothing is
                        ' deleted, no error is raised, and the success message still appears.
                        comando.Parameters.AddWithValue("@id", a_modificar)
                        comando.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        ' The list is refreshed through Form1 before the connection is closed.
                        ' a_modificar is not cleared, so it keeps the deleted ID until another row
                        ' is clicked.
                        Form1.llenarARTICULOS_nuevo()
                        Form1.dbCon.Close()
                    Else
                    End If
                Case "2" 'Frances
                    ' The French branch repeats the same open, delete, refresh and close sequence;
                    ' only the texts differ.
                    If MessageBox.Show("Etes-vous sûr que vous voulez supprimer " + desc_a_modificar + " ID con " + longitud_id + " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        If Not Form1.dbCon Is Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            'Fichas
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)

                        End Try
                        Dim query As String
                        query = "DELETE FROM ARTICULOS WHERE id = @id;"
                        Dim comando As MySqlCommand = New MySqlCommand()
                        comando.CommandText = query
                        comando.CommandType = CommandType.Text
                        comando.Connection = Form1.dbCon
                        comando.Parameters.AddWithValue("@id", a_modificar)
                        comando.ExecuteNonQuery()
                        MsgBox("Supprimé de données.")
                        Form1.llenarARTICULOS_nuevo()
                        Form1.dbCon.Close()
                    Else
                    End If
                Case "3" 'Ingles
                    ' The English branch repeats the same sequence with English texts.
                    If MessageBox.Show("Are you sure you want to delete" + desc_a_modificar + "with ID" + longitud_id + "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        If Not Form1.dbCon Is Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            'Fichas
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)

                        End Try
                        Dim query As String
                        query = "DELETE FROM ARTICULOS WHERE id = @id;"
                        Dim comando As MySqlCommand = New MySqlCommand()
                        comando.CommandText = query
                        comando.CommandType = CommandType.Text
                        comando.Connection = Form1.dbCon
                        comando.Parameters.AddWithValue("@id", a_modificar)
                        comando.ExecuteNonQuery()
                        MsgBox("deleted data.")
                        Form1.llenarARTICULOS_nuevo()
                        Form1.dbCon.Close()
                    Else
                    End If
                Case Else 'Español
                    ' Any other idioma value gets the Spanish texts with the same delete sequence.
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " + desc_a_modificar + " con ID " + longitud_id + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        If Not Form1.dbCon Is Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            'Fichas
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)

                        End Try
                        Dim query As String
                        query = "DELETE FROM ARTICULOS WHERE id = @id;"
                        Dim comando As MySqlCommand = New MySqlCommand()
                        comando.CommandText = query
                        comando.CommandType = CommandType.Text
                        comando.Connection = Form1.dbCon
                        comando.Parameters.AddWithValue("@id", a_modificar)
                        comando.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        Form1.llenarARTICULOS_nuevo()
                        Form1.dbCon.Close()
                    Else
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Reruns the article search each time que's text changes, limited to the family chosen in fam1
    ''' and with visibility code "0".
    ''' </summary>
    Private Sub que_TextChanged(sender As Object, e As EventArgs) Handles que.TextChanged
        Dim familia As String
        Dim bucle As Integer
        Dim mira_letra As String
        ' The family code is the text of fam1's selected item up to its first space, e.g. "12
        ' BEBIDAS" gives "12". Convert.ToString turns a missing selection into "", so the loop
        ' does not run; familia then stays Nothing, as it also does when the item has no space,
        ' and Nothing is passed on as the family.
        For bucle = 1 To Len(Convert.ToString(fam1.SelectedItem))


            mira_letra = Mid(fam1.SelectedItem.ToString, bucle, 1)


            If mira_letra = " " Then


                Dim bucle_menos_1 As Integer = bucle - 1
                familia = Mid(fam1.SelectedItem.ToString, 1, bucle_menos_1)

                Exit For
            End If


        Next
        If familia = "0" Then
            Form1.showgridbus_list_Art(que.Text, "0", "0")
        Else
            Form1.showgridbus_list_Art(que.Text, familia, "0")
        End If
    End Sub

    ''' <summary>
    ''' Same family parsing as que_TextChanged, followed by a visibility code taken from the radio
    ''' buttons.
    ''' </summary>
    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click

        Dim familia As String
        Dim bucle As Integer
        Dim mira_letra As String
        For bucle = 1 To Len(Convert.ToString(fam1.SelectedItem))


            mira_letra = Mid(fam1.SelectedItem.ToString, bucle, 1)


            If mira_letra = " " Then


                Dim bucle_menos_1 As Integer = bucle - 1
                familia = Mid(fam1.SelectedItem.ToString, 1, bucle_menos_1)

                Exit For
            End If


        Next
        ' The visibility code is "0" unless a button is checked: RadioButton1 gives "1",
        ' RadioButton2 "2" and RadioButton4 "3". They are tested in that order, so if more than
        ' one were checked, the last one tested would win.
        Dim tipo_visible As String = "0"
        If RadioButton1.Checked Then
            tipo_visible = "1"
        End If
        If RadioButton2.Checked Then
            tipo_visible = "2"
        End If
        If RadioButton4.Checked Then
            tipo_visible = "3"
        End If



        If familia = "0" Then
            Form1.showgridbus_list_Art(que.Text, "0", tipo_visible)
        Else
            Form1.showgridbus_list_Art(que.Text, familia, tipo_visible)
        End If
    End Sub

    ''' <summary>
    ''' Hides instead of closing, so the form object keeps a_modificar, reclamado_por and the grid
    ''' contents for the next time it is shown.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Menu version of the new-article command. It also loads alta_articulo's size grid for the new
    ''' code, and it leaves subfam's visibility as it was.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click


        Form1.llenar_ivas_ventanas()
        Try
            alta_articulo.iva.SelectedIndex = Int(Form1.index_iva_d.Text)

        Catch ex As Exception

        End Try


        If My.Settings.automatizar_crear_ingrediente = "1" Then
            alta_articulo.Label77.Visible = True
        Else
            alta_articulo.Label77.Visible = False
        End If
        Form1.llenarfamart()
        Form1.llenar_Proveedores_alta_ARTICULOS()
        Form1.llenaringaltaart()

        alta_articulo.cod.Text = Form1.ultart()
        Form1.llenar_TALLAS_ventanas()
        Form1.llenar_COLORES_ventanas()

        ' Runs after cod has received its new value, because the size grid is loaded for that
        ' code.
        Form1.showgrid_talla_alta_art(alta_articulo.cod.Text)
        ' Same limit rule as Button1: only a count strictly above the maximum stops the dialog.
        If alta_articulo.n_max_art.Text <> "Ilimitado" And alta_articulo.n_max_art.Text <> "Unlimited" And alta_articulo.n_max_art.Text <> "Ilimitado" Then
            If Int(alta_articulo.n_art_act.Text) > Int(alta_articulo.n_max_art.Text) Then
                Select Case My.Settings.idioma
                    Case "1" 'espanol
                        MsgBox("Alcanzo el Numero maximo de ARTICULOS." + vbCrLf + "Si desea Aumentar sus capacidades adquiera una version superior de su D-TPV." + vbCrLf + "Pongase en contacto con Velnenix.")
                    Case "2" 'Frances
                        MsgBox("Frapper le maximum d'ouvrages." + vbCrLf + "Si vous voulez augmenter votre capacité d'acquérir une version supérieure de son D-TPV." + vbCrLf + "S'il vous plaît Velnenix contact.")
                    Case "3" 'Ingles
                        MsgBox("hit the maximum number of items." + vbCrLf + "If you want to increase your capacity to acquire a superior version of its D-TPV." + vbCrLf + "Please contact Velnenix.")
                    Case Else 'Español
                        MsgBox("Alcanzo el Numero maximo de ARTICULOS." + vbCrLf + "Si desea Aumentar sus capacidades adquiera una version superior de su D-TPV." + vbCrLf + "Pongase en contacto con Velnenix.")
                End Select

                Exit Sub
            End If
        Else

        End If
        Dim filtro_stock As String
        If alta_articulo.RadioButton3.Checked Then
            filtro_stock = "0"
        Else
            filtro_stock = "1"
        End If

        Form1.showgridbus_alta_tag(filtro_stock)
        alta_articulo.ShowDialog()

    End Sub

    ''' <summary>
    ''' Menu version of the modify command. It refreshes the same lists as Button2 in a different
    ''' order and does not touch subfam's visibility.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click

        If a_modificar = "" Then

            Select Case My.Settings.idioma
                Case "1" 'espanol
                    MsgBox("Seleccione Articulo a Modificar")
                Case "2" 'Frances
                    MsgBox("Sélectionnez Item pour modifier")
                Case "3" 'Ingles
                    MsgBox("Select Item to Modify")
                Case Else 'Español
                    MsgBox("Seleccione Articulo a Modificar")
            End Select

        Else
            Form1.llenarfamartmod()
            Form1.llenarmodaltaart()
            Form1.llenar_Proveedores_mod_ARTICULOS()
            Form1.llenar_ivas_ventanas()
            Form1.llenar_TALLAS_ventanas()
            Form1.llenar_COLORES_ventanas()
            listart.cod.Text = a_modificar
            listart.Timer1.Enabled = True
            Dim filtro_stock As String
            If listart.RadioButton12.Checked Then
                filtro_stock = "0"
            Else
                filtro_stock = "1"
            End If
            Form1.showgridbus_list_tag(filtro_stock)
            listart.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Menu version of the delete command, with the same padding, confirmation, delete and refresh
    ''' steps.
    ''' </summary>
    Private Sub EliminarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EliminarToolStripMenuItem.Click

        If a_modificar = "" Then

            Select Case My.Settings.idioma
                Case "1" 'espanol
                    MsgBox("Seleccione el Articulo a Eliminar")
                Case "2" 'Frances
                    MsgBox("Choisissez le produit Remove")
                Case "3" 'Ingles
                    MsgBox("Select the item to delete")
                Case Else 'Español
                    MsgBox("Seleccione el Articulo a Eliminar")
            End Select
        Else
            Dim longitud_id As String = a_modificar
            While Len(longitud_id) < 4
                longitud_id = "0" & longitud_id
            End While

            Select Case My.Settings.idioma
                Case "1" 'espanol
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " + desc_a_modificar + " con ID " + longitud_id + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        If Not Form1.dbCon Is Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            'Fichas
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)

                        End Try
                        Dim query As String
                        query = "DELETE FROM ARTICULOS WHERE id = @id;"
                        Dim comando As MySqlCommand = New MySqlCommand()
                        comando.CommandText = query
                        comando.CommandType = CommandType.Text
                        comando.Connection = Form1.dbCon
                        comando.Parameters.AddWithValue("@id", a_modificar)
                        comando.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        Form1.llenarARTICULOS_nuevo()
                        Form1.dbCon.Close()
                    Else
                    End If
                Case "2" 'Frances
                    If MessageBox.Show("Etes-vous sûr que vous voulez supprimer " + desc_a_modificar + " ID con " + longitud_id + " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        If Not Form1.dbCon Is Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            'Fichas
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)

                        End Try
                        Dim query As String
                        query = "DELETE FROM ARTICULOS WHERE id = @id;"
                        Dim comando As MySqlCommand = New MySqlCommand()
                        comando.CommandText = query
                        comando.CommandType = CommandType.Text
                        comando.Connection = Form1.dbCon
                        comando.Parameters.AddWithValue("@id", a_modificar)
                        comando.ExecuteNonQuery()
                        MsgBox("Supprimé de données.")
                        Form1.llenarARTICULOS_nuevo()
                        Form1.dbCon.Close()
                    Else
                    End If
                Case "3" 'Ingles
                    If MessageBox.Show("Are you sure you want to delete" + desc_a_modificar + "with ID" + longitud_id + "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        If Not Form1.dbCon Is Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            'Fichas
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)

                        End Try
                        Dim query As String
                        query = "DELETE FROM ARTICULOS WHERE id = @id;"
                        Dim comando As MySqlCommand = New MySqlCommand()
                        comando.CommandText = query
                        comando.CommandType = CommandType.Text
                        comando.Connection = Form1.dbCon
                        comando.Parameters.AddWithValue("@id", a_modificar)
                        comando.ExecuteNonQuery()
                        MsgBox("Deleted data.")
                        Form1.llenarARTICULOS_nuevo()
                        Form1.dbCon.Close()
                    Else
                    End If
                Case Else 'Español
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " + desc_a_modificar + " con ID " + longitud_id + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        If Not Form1.dbCon Is Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            'Fichas
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)

                        End Try
                        Dim query As String
                        query = "DELETE FROM ARTICULOS WHERE id = @id;"
                        Dim comando As MySqlCommand = New MySqlCommand()
                        comando.CommandText = query
                        comando.CommandType = CommandType.Text
                        comando.Connection = Form1.dbCon
                        comando.Parameters.AddWithValue("@id", a_modificar)
                        comando.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        Form1.llenarARTICULOS_nuevo()
                        Form1.dbCon.Close()
                    Else
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Fires on double-click over cell content. CellDoubleClick is raised for the same double click
    ''' and already opens the editor or hands the row back, so this handler leaves at once.
    ''' </summary>
    Private Sub DataGrid4_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick
        Exit Sub

        ' Obtenemos el valor de la columna del artículo
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim respuesta As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        ' Verificamos si la respuesta está vacía
        If respuesta.ToString = "" Then
            Exit Sub
        End If

        Dim valor_id As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        Dim valor_desc As Object = DataGrid4.Rows(e.RowIndex).Cells(5).Value
        Dim valor_ref As Object = DataGrid4.Rows(e.RowIndex).Cells(7).Value
        Dim valor_precio_sin_iva As Object = DataGrid4.Rows(e.RowIndex).Cells(6).Value
        Dim valor_tipo_iva As Object = DataGrid4.Rows(e.RowIndex).Cells(8).Value


        'codigo si esta siendo reclamado desde otra ventana
        If reclamado_por Is Me Then

            If e.RowIndex < 0 Then
                Exit Sub
            End If

            ' Obtenemos el valor de la columna del artículo
            Dim respuesta_art As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            If respuesta_art.ToString = "" Then
                Exit Sub
            End If
            a_modificar = Str(respuesta_art)
            a_modificar = a_modificar.Trim
            desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(2).Value
            desc_a_modificar = desc_a_modificar.Trim



            Form1.llenar_ivas_ventanas()
            Form1.llenarfamartmod()
            Form1.llenarmodaltaart()
            Form1.llenar_Proveedores_mod_ARTICULOS()

            Form1.llenar_TALLAS_ventanas()
            Form1.llenar_COLORES_ventanas()

            listart.cod.Text = a_modificar
            listart.Timer1.Enabled = True
            Dim filtro_stock As String
            If listart.RadioButton12.Checked Then
                filtro_stock = "0"
            Else
                filtro_stock = "1"
            End If
            Form1.showgridbus_list_tag(filtro_stock)

            If My.Settings.usa_sub = "1" Then
                listart.subfam.Visible = True
            Else
                listart.subfam.Visible = False
            End If

            listart.ShowDialog()
        Else


            respuesta_id = valor_id.ToString
            respuesta_desc = valor_desc.ToString
            respuesta_ref = valor_ref.ToString
            respuesta_precio_sin_iva = valor_precio_sin_iva.ToString
            respuesta_tipo_iva = valor_tipo_iva.ToString
            respuesta_id = respuesta_id.Trim
            respuesta_desc = respuesta_desc.Trim
            respuesta_ref = respuesta_ref.Trim
            respuesta_precio_sin_iva = respuesta_precio_sin_iva.Trim
            respuesta_tipo_iva = respuesta_tipo_iva.Trim
            'codigo si esta siendo reclamado desde otra ventana
            a_modificar = ""
            reclamado_por = Me
            Me.Hide()


        End If
    End Sub

    ''' <summary>
    ''' Fires on double-click over any cell, content included. With reclamado_por still Me it opens
    ''' the editor, and otherwise it hands the row back, with the price column chosen by ORIGEN.
    ''' </summary>
    Private Sub DataGrid4_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick
        ' Obtenemos el valor de la columna del artículo
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        ' Rows whose first cell gives empty text, such as a blank row, are ignored.
        Dim respuesta As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        ' Verificamos si la respuesta está vacía
        If respuesta.ToString = "" Then
            Exit Sub
        End If

        ' Column map for a pick: 0 is the ID, 5 the description, 7 the reference and 8 the IVA
        ' type. The price column is chosen below.
        Dim valor_id As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        Dim valor_desc As Object = DataGrid4.Rows(e.RowIndex).Cells(5).Value
        Dim valor_ref As Object = DataGrid4.Rows(e.RowIndex).Cells(7).Value
        Dim valor_tipo_iva As Object = DataGrid4.Rows(e.RowIndex).Cells(8).Value

        Dim valor_precio_sin_iva As Object
        ' The price comes from column 3 only when ORIGEN is "CLIENTES". Every other origin reads
        ' column 6.
        If ORIGEN = "CLIENTES" Then
            valor_precio_sin_iva = DataGrid4.Rows(e.RowIndex).Cells(3).Value
        Else
            valor_precio_sin_iva = DataGrid4.Rows(e.RowIndex).Cells(6).Value
        End If

        'codigo si esta siendo reclamado desde otra ventana
        If reclamado_por Is Me Then

            If e.RowIndex < 0 Then
                Exit Sub
            End If

            ' Obtenemos el valor de la columna del artículo
            Dim respuesta_art As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            If respuesta_art.ToString = "" Then
                Exit Sub
            End If
            a_modificar = Str(respuesta_art)
            a_modificar = a_modificar.Trim
            ' The editor path takes the description from column 2, while a pick returns column 5.
            desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(2).Value
            desc_a_modificar = desc_a_modificar.Trim



            Form1.llenar_ivas_ventanas()
            Form1.llenarfamartmod()
            Form1.llenarmodaltaart()
            Form1.llenar_Proveedores_mod_ARTICULOS()

            Form1.llenar_TALLAS_ventanas()
            Form1.llenar_COLORES_ventanas()

            listart.cod.Text = a_modificar
            listart.Timer1.Enabled = True
            Dim filtro_stock As String
            If listart.RadioButton12.Checked Then
                filtro_stock = "0"
            Else
                filtro_stock = "1"
            End If
            ' Same list preparation and stock filter as Button2, so the editor opens in the same
            ' state from either entry point.
            Form1.showgridbus_list_tag(filtro_stock)

            If My.Settings.usa_sub = "1" Then
                listart.subfam.Visible = True
            Else
                listart.subfam.Visible = False
            End If

            listart.ShowDialog()
        Else


            ' Each cell is turned into text and trimmed before the caller reads it.
            respuesta_id = valor_id.ToString
            respuesta_desc = valor_desc.ToString
            respuesta_ref = valor_ref.ToString
            respuesta_precio_sin_iva = valor_precio_sin_iva.ToString
            respuesta_tipo_iva = valor_tipo_iva.ToString
            respuesta_id = respuesta_id.Trim
            respuesta_desc = respuesta_desc.Trim
            respuesta_ref = respuesta_ref.Trim
            respuesta_precio_sin_iva = respuesta_precio_sin_iva.Trim
            respuesta_tipo_iva = respuesta_tipo_iva.Trim
            'codigo si esta siendo reclamado desde otra ventana
            a_modificar = ""
            ' The clicks that make up the double-click already stored this row in a_modificar, and
            ' it was emptied just above so a pick leaves no selection for the modify and delete
            ' commands. reclamado_por returns to Me so the next opening is a plain list.
            reclamado_por = Me
            ' Hiding hands control back to the caller, which then reads the respuesta fields.
            Me.Hide()


        End If
    End Sub

    ''' <summary>
    ''' Third entry point to the new-article dialog. It skips the size and colour fills and the
    ''' subfam toggle that Button1 performs, so those keep whatever an earlier fill left.
    ''' </summary>
    Private Sub Añadir_Click(sender As Object, e As EventArgs) Handles Añadir.Click


        Form1.llenar_ivas_ventanas()
        Try
            alta_articulo.iva.SelectedIndex = Int(Form1.index_iva_d.Text)

        Catch ex As Exception

        End Try

        If My.Settings.automatizar_crear_ingrediente = "1" Then
            alta_articulo.Label77.Visible = True
        Else
            alta_articulo.Label77.Visible = False
        End If

        Form1.llenarfamart()
        Form1.llenar_Proveedores_alta_ARTICULOS()
        Form1.llenaringaltaart()
        alta_articulo.cod.Text = Form1.ultart()

        ' Same limit rule as Button1: the dialog is refused only when the current count exceeds
        ' the maximum.
        If alta_articulo.n_max_art.Text <> "Ilimitado" And alta_articulo.n_max_art.Text <> "Unlimited" And alta_articulo.n_max_art.Text <> "Ilimitado" Then
            If Int(alta_articulo.n_art_act.Text) > Int(alta_articulo.n_max_art.Text) Then
                Select Case My.Settings.idioma
                    Case "1" 'espanol
                        MsgBox("Alcanzo el Numero maximo de ARTICULOS." + vbCrLf + "Si desea Aumentar sus capacidades adquiera una version superior de su D-TPV." + vbCrLf + "Pongase en contacto con Velnenix.")
                    Case "2" 'Frances
                        MsgBox("Frapper le maximum d'ouvrages." + vbCrLf + "Si vous voulez augmenter votre capacité d'acquérir une version supérieure de son D-TPV." + vbCrLf + "S'il vous plaît Velnenix contact.")
                    Case "3" 'Ingles
                        MsgBox("hit the maximum number of items." + vbCrLf + "If you want to increase your capacity to acquire a superior version of its D-TPV." + vbCrLf + "Please contact Velnenix.")
                    Case Else 'Español
                        MsgBox("Alcanzo el Numero maximo de ARTICULOS." + vbCrLf + "Si desea Aumentar sus capacidades adquiera una version superior de su D-TPV." + vbCrLf + "Pongase en contacto con Velnenix.")
                End Select

                Exit Sub
            End If
        Else

        End If
        Dim filtro_stock As String
        If alta_articulo.RadioButton3.Checked Then
            filtro_stock = "0"
        Else
            filtro_stock = "1"
        End If

        Form1.showgridbus_alta_tag(filtro_stock)
        alta_articulo.ShowDialog()


    End Sub

    ''' <summary>
    ''' Another entry point to the editor. It refreshes fewer lists than Button2: the IVA, size and
    ''' colour lists are not refilled, and subfam's visibility is not set here.
    ''' </summary>
    Private Sub Modificar_Click(sender As Object, e As EventArgs) Handles Modificar.Click

        If a_modificar = "" Then

            Select Case My.Settings.idioma
                Case "1" 'espanol
                    MsgBox("Seleccione Cliente a Modificar")
                Case "2" 'Frances
                    MsgBox("Sélectionnez Client pour modifier")
                Case "3" 'Ingles
                    MsgBox("Select Client to Modify")
                Case Else 'Español
                    MsgBox("Seleccione Cliente a Modificar")
            End Select

        Else
            Form1.llenarfamartmod()
            Form1.llenarmodaltaart()
            Form1.llenar_Proveedores_mod_ARTICULOS()
            listart.cod.Text = a_modificar
            listart.Timer1.Enabled = True
            Dim filtro_stock As String
            If listart.RadioButton12.Checked Then
                filtro_stock = "0"
            Else
                filtro_stock = "1"
            End If
            Form1.showgridbus_list_tag(filtro_stock)
            listart.ShowDialog()
        End If

    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub ToolStripSeparator1_Click(sender As Object, e As EventArgs) Handles ToolStripSeparator1.Click

    End Sub

    ''' <summary>
    ''' Delete command for this button, following the same steps as Button3.
    ''' </summary>
    Private Sub Eliminar_Click(sender As Object, e As EventArgs) Handles Eliminar.Click

        If a_modificar = "" Then

            Select Case My.Settings.idioma
                Case "1" 'espanol
                    MsgBox("Seleccione el Articulo a Eliminar")
                Case "2" 'Frances
                    MsgBox("Choisissez le produit Remove")
                Case "3" 'Ingles
                    MsgBox("Select the item to delete")
                Case Else 'Español
                    MsgBox("Seleccione el Articulo a Eliminar")
            End Select
        Else
            Dim longitud_id As String = a_modificar
            While Len(longitud_id) < 4
                longitud_id = "0" & longitud_id
            End While

            Select Case My.Settings.idioma
                Case "1" 'espanol
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " + desc_a_modificar + " con ID " + longitud_id + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        If Not Form1.dbCon Is Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            'Fichas
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)

                        End Try
                        Dim query As String
                        query = "DELETE FROM ARTICULOS WHERE id = @id;"
                        Dim comando As MySqlCommand = New MySqlCommand()
                        comando.CommandText = query
                        comando.CommandType = CommandType.Text
                        comando.Connection = Form1.dbCon
                        comando.Parameters.AddWithValue("@id", a_modificar)
                        comando.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        Form1.llenarARTICULOS_nuevo()
                        Form1.dbCon.Close()
                    Else
                    End If
                Case "2" 'Frances
                    If MessageBox.Show("Etes-vous sûr que vous voulez supprimer " + desc_a_modificar + " ID con " + longitud_id + " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        If Not Form1.dbCon Is Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            'Fichas
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)

                        End Try
                        Dim query As String
                        query = "DELETE FROM ARTICULOS WHERE id = @id;"
                        Dim comando As MySqlCommand = New MySqlCommand()
                        comando.CommandText = query
                        comando.CommandType = CommandType.Text
                        comando.Connection = Form1.dbCon
                        comando.Parameters.AddWithValue("@id", a_modificar)
                        comando.ExecuteNonQuery()
                        MsgBox("Supprimé de données.")
                        Form1.llenarARTICULOS_nuevo()
                        Form1.dbCon.Close()
                    Else
                    End If
                Case "3" 'Ingles
                    If MessageBox.Show("Are you sure you want to delete" + desc_a_modificar + "with ID" + longitud_id + "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        If Not Form1.dbCon Is Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            'Fichas
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)

                        End Try
                        Dim query As String
                        query = "DELETE FROM ARTICULOS WHERE id = @id;"
                        Dim comando As MySqlCommand = New MySqlCommand()
                        comando.CommandText = query
                        comando.CommandType = CommandType.Text
                        comando.Connection = Form1.dbCon
                        comando.Parameters.AddWithValue("@id", a_modificar)
                        comando.ExecuteNonQuery()
                        MsgBox("Deleted data.")
                        Form1.llenarARTICULOS_nuevo()
                        Form1.dbCon.Close()
                    Else
                    End If
                Case Else 'Español
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " + desc_a_modificar + " con ID " + longitud_id + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        If Not Form1.dbCon Is Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            'Fichas
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)

                        End Try
                        Dim query As String
                        query = "DELETE FROM ARTICULOS WHERE id = @id;"
                        Dim comando As MySqlCommand = New MySqlCommand()
                        comando.CommandText = query
                        comando.CommandType = CommandType.Text
                        comando.Connection = Form1.dbCon
                        comando.Parameters.AddWithValue("@id", a_modificar)
                        comando.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        Form1.llenarARTICULOS_nuevo()
                        Form1.dbCon.Close()
                    Else
                    End If
            End Select
        End If
    End Sub

    Private Sub Opciones_Opening(sender As Object, e As CancelEventArgs) Handles Opciones.Opening

    End Sub

    ''' <summary>
    ''' Exports whatever DataGrid4 currently shows through Form1.Exportar.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Form1.Exportar(DataGrid4)
    End Sub

    Private Sub ExportarAExcelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportarAExcelToolStripMenuItem.Click
        Form1.Exportar(DataGrid4)
    End Sub

    ''' <summary>
    ''' Full export: loads the complete article list into the grid, exports it with
    ''' Form1.Exportar_esp, then reloads the usual list. Exporting before the first call would write
    ''' whatever the grid showed before.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Form1.llenarARTICULOS_TOTAL_nuevo()
        Form1.Exportar_esp(DataGrid4)
        Form1.llenarARTICULOS_nuevo()
    End Sub

    ''' <summary>
    ''' Opens the spreadsheet import dialog modally.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        importar_art_desde_excel.ShowDialog()
    End Sub

    Private Sub ImportarDesdeExcelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportarDesdeExcelToolStripMenuItem.Click
        importar_art_desde_excel.ShowDialog()
    End Sub

    ''' <summary>
    ''' Refreshes the family list used by the price-increase dialog before opening it modally.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Form1.llenarfamart_incre()
        Incremento_de_precio.ShowDialog()
    End Sub

    Private Sub IncrementarPreciosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IncrementarPreciosToolStripMenuItem.Click
        Form1.llenarfamart_incre()
        Incremento_de_precio.ShowDialog()
    End Sub

    Private Sub ARTICULOS_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Menu version of Button5, with the same load, export and reload order.
    ''' </summary>
    Private Sub ExportarAExcelTOTALToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportarAExcelTOTALToolStripMenuItem.Click
        Form1.llenarARTICULOS_TOTAL_nuevo()
        Form1.Exportar_esp(DataGrid4)
        Form1.llenarARTICULOS_nuevo()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs)
        Dim familia As String
        Dim bucle As Integer
        Dim mira_letra As String
        For bucle = 1 To Len(fam1.SelectedItem.ToString)


            mira_letra = Mid(fam1.SelectedItem.ToString, bucle, 1)


            If mira_letra = " " Then


                Dim bucle_menos_1 As Integer = bucle - 1
                familia = Mid(fam1.SelectedItem.ToString, 1, bucle_menos_1)

                Exit For
            End If


        Next
        If familia <> "0" Then
            Form1.showgridbus_list_Art(que.Text, "0", "0")
        Else
            Form1.showgridbus_list_Art_fam(que.Text, familia)
        End If
    End Sub

    ''' <summary>
    ''' Replacing the typed character with the null character discards each key press, so the family
    ''' can be changed only by choosing from the list.
    ''' </summary>
    Private Sub fam1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fam1.KeyPress
        e.KeyChar = vbNullChar
    End Sub

    ''' <summary>
    ''' Refilters the grid as soon as the family changes. Family "0" uses the general search with
    ''' family and visibility "0", and any other code goes to Form1.showgridbus_list_Art_fam. The
    ''' visibility radio buttons are not applied here; only Button22 reads them.
    ''' </summary>
    Private Sub fam1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles fam1.SelectedIndexChanged
        Dim familia As String
        Dim bucle As Integer
        Dim mira_letra As String
        For bucle = 1 To Len(fam1.SelectedItem.ToString)


            mira_letra = Mid(fam1.SelectedItem.ToString, bucle, 1)


            If mira_letra = " " Then


                Dim bucle_menos_1 As Integer = bucle - 1
                familia = Mid(fam1.SelectedItem.ToString, 1, bucle_menos_1)

                Exit For
            End If


        Next
        If familia = "0" Then
            Form1.showgridbus_list_Art(que.Text, "0", "0")
        Else
            Form1.showgridbus_list_Art_fam(que.Text, familia)
        End If
    End Sub

    ''' <summary>
    ''' Changing RadioButton1 or RadioButton2 does nothing by itself. Their state takes effect only
    ''' when Button22 is clicked.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged

    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged

    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged

    End Sub
End Class
