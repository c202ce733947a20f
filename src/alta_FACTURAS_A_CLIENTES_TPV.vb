' A Windows Forms dialog for building a customer invoice from the point of sale. The user picks a
' listing date from a pop-up calendar and picks a customer by six-digit code or by name, and both
' searches go through Form1. Changing the discount or the pre-discount amount recalculates the
' total. Printing and saving check that a printer is chosen in TPV, can mark a row in the MySQL
' TICKETS table as invoiced, and then insert or modify the invoice. The inser_actu text ("I"
' insert, "A" modify) and Button9's Enabled state are shared between the print and save buttons.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Web
Imports ThoughtWorks.QRCode.Codec
Imports System.Drawing.Printing
Public Class alta_FACTURAS_A_CLIENTES_TPV
    ''' <summary>
    ''' Command object that asignar_TICKETS_a_Factura rebuilds on every call and keeps afterwards.
    ''' </summary>
    Dim cm As MySqlCommand
    Dim sql As String
    
   
    Private Sub fechalistados1_Click(sender As Object, e As EventArgs) Handles fechalistados1.Click
        MC1.Visible = True
    End Sub

    ''' <summary>
    ''' Replacing the key with Chr(0) discards typed characters, so the date box can only be filled
    ''' by the calendar in yyyy-MM-dd form.
    ''' </summary>
    Private Sub fechalistados1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fechalistados1.KeyPress
        e.KeyChar = Chr(0)
    End Sub


    Private Sub fechalistados1_TextChanged(sender As Object, e As EventArgs) Handles fechalistados1.TextChanged
    End Sub

    Private Sub MC1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MC1.DateChanged
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC1_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MC1.DateSelected
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC1_LostFocus(sender As Object, e As EventArgs) Handles MC1.LostFocus
        MC1.Visible = False
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Unlike Button3, this leaves Form1.modo_rellenar_dat_fact set to True after f_ident
        ' closes.
        Form1.modo_rellenar_dat_fact = True
        f_ident.ShowDialog()
    End Sub

    ''' <summary>
    ''' Pre-fills the new-customer dialog with today's date and the code returned by Form1.ultcli.
    ''' The fill-mode flag stays True only while that modal dialog is open.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Form1.llenarTIPO_CLIENTE()
        altacliente.faltaalta.Text = Format(Now.Date(), "yyyy-MM-dd")
        altacliente.ncod.Text = Form1.ultcli()
        Form1.modo_rellenar_dat_fact = True
        altacliente.ShowDialog()
        Form1.modo_rellenar_dat_fact = False
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        tipo.Text = "N"
        Panel1.Enabled = False
        ' The form is hidden rather than closed, so its controls keep their values for the next
        ' time it is shown.
        Me.Hide()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' The "no printer" placeholder text differs by interface language, so each case checks its
        ' own word. The Case Else branch repeats the Spanish check.
        Select Case My.Settings.idioma
            Case "1"
                If TPV.impresora_facturas.Text = "" Or TPV.impresora_facturas.Text = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora")
                    Exit Sub
                End If
            Case "2"
                If TPV.impresora_facturas.Text = "" Or TPV.impresora_facturas.Text = "Aucun" Then
                    MsgBox("S'il vous plaît première imprimante select")
                    Exit Sub
                End If
            Case "3"
                If TPV.impresora_facturas.Text = "" Or TPV.impresora_facturas.Text = "None" Then
                    MsgBox("Please first select printer")
                    Exit Sub
                End If
            Case Else
                If TPV.impresora_facturas.Text = "" Or TPV.impresora_facturas.Text = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora")
                    Exit Sub
                End If
        End Select
        ' When proviene_De is "-", the ticket update runs before printing through
        ' imprimir_Factura_2. Any other value prints through imprimir_Factura with no ticket
        ' update.
        If proviene_De.Text = "-" Then
            asignar_TICKETS_a_Factura()
            TPV.imprimir_Factura_2()
        Else
            TPV.imprimir_Factura()
        End If

        ' An enabled Button9 marks an unsaved invoice. After the first insert, inser_actu becomes
        ' "A", so printing again modifies the invoice instead of inserting a duplicate. Disabling
        ' Button9 stops a repeated save.
        If Button9.Enabled = True Then
            Select Case inser_actu.Text
                Case "I"
                    TPV.guardar_Factura()
                    inser_actu.Text = "A"
                Case "A"
                    Form1.Modificar_Factura(n_fact.Text)
            End Select
            Button9.Enabled = False
        End If
    End Sub
    Public Sub asignar_TICKETS_a_Factura()
        Dim vartabla As String = "TICKETS"
        ' If dbCon is Nothing, the Open call below throws, the Catch runs Form1.Conexion to build
        ' the connection, and Open is tried once more. A second failure is not caught here.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If

        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
            Form1.dbCon.Open()
        End Try

        Dim strSQL As String
        ' Marks the ticket whose n_Ticket equals proviene_De as invoiced and stores this form's
        ' series and invoice number on it. The values are bound as parameters, not concatenated
        ' into the SQL.
        strSQL = "UPDAte " & vartabla & " set facturado ='1' ,Serie_Factura = @serie,numero_factura = @numero where n_Ticket = @ticket"

        cm = New MySqlCommand()
        cm.CommandText = strSQL
        cm.CommandType = CommandType.Text
        cm.Connection = Form1.dbCon
        cm.Parameters.AddWithValue("@serie", serie_f.Text)
        cm.Parameters.AddWithValue("@numero", n_fact.Text)
        cm.Parameters.AddWithValue("@ticket", proviene_De.Text)

        cm.ExecuteNonQuery()

        ' The connection is closed only when ExecuteNonQuery succeeds. An exception leaves it open
        ' for the next call's initial Close.
        Form1.dbCon.Close()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' Saves without printing. The ticket is linked first, then the "_nuevo" insert or modify
        ' routine runs according to inser_actu. CodeSearch is then called with the customer id and
        ' full name.
        asignar_TICKETS_a_Factura()
        Select Case inser_actu.Text
            Case "I"
                TPV.guardar_Factura_nuevo()
                inser_actu.Text = "A"
            Case "A"
                Form1.Modificar_Factura_nuevo(n_fact.Text)
        End Select
        Form1.CodeSearch(ID_CLI.Text, N_CLI.Text & " " & APE_CLI.Text, ID_CLI.Text)
        Button9.Enabled = False
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Dim res As String
        Select Case My.Settings.idioma
            Case "1"
                res = MsgBox("¿Seguro que desea cerrar la Factura?", vbQuestion + vbYesNoCancel + vbDefaultButton2, "Confirmacion")
            Case "2"
                res = MsgBox("Etes-vous sûr de vouloir fermer la facture?", vbQuestion + vbYesNoCancel + vbDefaultButton2, "Confirmation")
            Case "3"
                res = MsgBox("Are you sure you want to close the bill?", vbQuestion + vbYesNoCancel + vbDefaultButton2, "Confirmation")
            Case Else
                res = MsgBox("¿Seguro que desea cerrar la Factura?", vbQuestion + vbYesNoCancel + vbDefaultButton2, "Confirmacion")
        End Select

        ' MsgBox returns 6 for Yes. No and Cancel both leave the invoice open.
        If res = 6 Then
            asignar_TICKETS_a_Factura()
            Form1.cerrar_Factura(n_fact.Text)
        Else
        End If

    End Sub

    Private Sub comedor_Click(sender As Object, e As EventArgs) Handles comedor.Click

    End Sub

    Private Sub comedor_TextChanged(sender As Object, e As EventArgs) Handles comedor.TextChanged
        ' A value of "0" means the field does not apply, so the field and its label are hidden.
        ' mesa and n_comen follow the same rule.
        If comedor.Text = "0" Then
            comedor.Visible = False
            l_comedor.Visible = False
        Else
            comedor.Visible = True
            l_comedor.Visible = True
        End If
    End Sub

    Private Sub mesa_Click(sender As Object, e As EventArgs) Handles mesa.Click

    End Sub

    Private Sub mesa_TextChanged(sender As Object, e As EventArgs) Handles mesa.TextChanged
        If mesa.Text = "0" Then
            mesa.Visible = False
            l_mesa.Visible = False
        Else
            mesa.Visible = True
            l_mesa.Visible = True
        End If
    End Sub

    Private Sub n_comen_Click(sender As Object, e As EventArgs) Handles n_comen.Click

    End Sub

    Private Sub n_comen_TextChanged(sender As Object, e As EventArgs) Handles n_comen.TextChanged
        If n_comen.Text = "0" Then
            n_comen.Visible = False
            l_n_comen.Visible = False
        Else
            n_comen.Visible = True
            l_n_comen.Visible = True
        End If

    End Sub

    Private Sub alta_FACTURAS_A_CLIENTES_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

    End Sub

    Private Sub dto_TextChanged(sender As Object, e As EventArgs) Handles dto.TextChanged
        Dim puntuacion As String

        Dim puntitos As Integer
        Dim i As Integer
        Dim coma As Integer
        ' Both fields must be numeric, otherwise total keeps its previous text. The result is
        ' imp_sdto minus dto percent, e.g. 100 with 15 gives 85, formatted by
        ' Form1.poner_ceros_importes.
        If IsNumeric(dto.Text) And IsNumeric(imp_sdto.Text) Then
            total.Text = Form1.poner_ceros_importes(imp_sdto.Text - (imp_sdto.Text * dto.Text / 100))
            puntuacion = total.Text
            puntitos = Len(puntuacion)
            ' Finds the first comma, which this code treats as the decimal separator, as the
            ' literal "0,01" below also does.
            For i = 1 To puntitos
                If Mid(puntuacion, i, 1) = "," Then
                    coma = i
                    Exit For
                End If
            Next
            ' Rounding only happens when at least three characters follow the comma. Example
            ' "12,3456": coma is 3 and the length is 7. Mid from position 6 gives 56, which is
            ' above 5, so 0,01 is added (12,3556) and the text is cut to "12,35".
            If puntitos - coma > 2 Then
                Dim decimales As Integer
                decimales = Mid(puntuacion, coma + 3)
                ' For "12,344", Mid from position 6 gives 4, so the text is only cut to "12,34".
                If decimales > 5 Then
                    total.Text = CDbl(total.Text) + CDbl("0,01")
                    total.Text = Mid(total.Text, 1, coma + 2)
                Else
                    If coma = 0 Then
                    Else
                        total.Text = Mid(total.Text, 1, coma + 2)
                    End If
                End If
            Else
            End If
        Else
        End If

    End Sub

    Private Sub dto_Validated(sender As Object, e As EventArgs) Handles dto.Validated

    End Sub

    Private Sub imp_sdto_Click(sender As Object, e As EventArgs) Handles imp_sdto.Click

    End Sub

    ''' <summary>
    ''' Same calculation as dto_TextChanged, so editing either the amount or the discount refreshes
    ''' the total.
    ''' </summary>
    Private Sub imp_sdto_TextChanged(sender As Object, e As EventArgs) Handles imp_sdto.TextChanged
        Dim puntuacion As String

        Dim puntitos As Integer
        Dim i As Integer
        Dim coma As Integer
        If IsNumeric(dto.Text) And IsNumeric(imp_sdto.Text) Then
            total.Text = Form1.poner_ceros_importes(imp_sdto.Text - (imp_sdto.Text * dto.Text / 100))
            puntuacion = total.Text
            puntitos = Len(puntuacion)
            For i = 1 To puntitos
                If Mid(puntuacion, i, 1) = "," Then
                    coma = i
                    Exit For
                End If
            Next
            If puntitos - coma > 2 Then
                Dim decimales As Integer
                decimales = Mid(puntuacion, coma + 3)
                If decimales > 5 Then
                    total.Text = CDbl(total.Text) + CDbl("0,01")
                    total.Text = Mid(total.Text, 1, coma + 2)
                Else
                    If coma = 0 Then
                    Else
                        total.Text = Mid(total.Text, 1, coma + 2)
                    End If
                End If
            Else
            End If
        Else
        End If
    End Sub

    Private Sub proviene_De_TextChanged(sender As Object, e As EventArgs) Handles proviene_De.TextChanged

    End Sub

    Private Sub cod_prove_TextChanged(sender As Object, e As EventArgs) Handles cod_prove.TextChanged
        ' Only a six-character code other than "000000" starts a lookup. Anything else shows the
        ' language-specific "select customer" placeholder in prove.
        If Len(Me.cod_prove.Text) = 6 And Me.cod_prove.Text <> "000000" Then
            Dim cod_pro_dev As String
            cod_pro_dev = Me.cod_prove.Text
            ' Strips up to five leading zeros one at a time, e.g. "000123" becomes "123", before
            ' the code is passed to the Form1 searches.
            If Mid(cod_pro_dev, 1, 1) = "0" Then
                cod_pro_dev = Mid(cod_pro_dev, 2, 5)
                If Mid(cod_pro_dev, 1, 1) = "0" Then
                    cod_pro_dev = Mid(cod_pro_dev, 2, 4)
                    If Mid(cod_pro_dev, 1, 1) = "0" Then
                        cod_pro_dev = Mid(cod_pro_dev, 2, 3)
                        If Mid(cod_pro_dev, 1, 1) = "0" Then
                            cod_pro_dev = Mid(cod_pro_dev, 2, 2)
                            If Mid(cod_pro_dev, 1, 1) = "0" Then
                                cod_pro_dev = Mid(cod_pro_dev, 2, 1)
                                If Mid(cod_pro_dev, 1, 1) = "0" Then
                                    Select Case My.Settings.idioma
                                        Case "1"
                                            MsgBox("Introduzca un codigo de cliente valido")
                                        Case "2"
                                            MsgBox("Entrez un code de Fournisseur valide")
                                        Case "3"
                                            MsgBox("Enter a valid Provider Code")
                                        Case Else
                                            MsgBox("Introduzca un codigo de cliente valido")
                                    End Select

                                    Exit Sub
                                End If
                            End If
                        End If
                    End If
                End If
            Else
            End If

            ' The fill-mode flag is True only around CodeSearch, so that call fills this invoice
            ' and the flag is cleared again afterwards.
            Form1.busqu_cliente_añadir_fact(cod_pro_dev)
            Form1.modo_rellenar_dat_fact = True
            Form1.CodeSearch(cod_pro_dev, prove.Text, cod_pro_dev)
            Form1.modo_rellenar_dat_fact = False
        Else

            Select Case My.Settings.idioma
                Case "1"
                    prove.Text = "Seleccione Cliente"
                Case "2"
                    prove.Text = "Sélectionnez Client"
                Case "3"
                    prove.Text = "Select Client"
                Case Else
                    prove.Text = "Seleccione Cliente"
            End Select
        End If

    End Sub

    Private Sub prove_SelectedIndexChanged(sender As Object, e As EventArgs) Handles prove.SelectedIndexChanged
        ' Compares with the Spanish, French and English placeholders set in
        ' cod_prove_TextChanged, so none of them triggers a name search.
        If prove.Text <> "Seleccione Cliente" And prove.Text <> "Sélectionnez Client" And prove.Text <> "Select Client" Then
            Form1.busqu_añad_fact_cliente_nombre(prove.Text)
        Else
            ' Setting "000000" fires cod_prove_TextChanged, which takes its Else branch and writes
            ' the placeholder again without searching.
            cod_prove.Text = "000000"
        End If


    End Sub
End Class
