' Lets the user put together a new order and its lines, then save the order header to
' PEDIDOS_A_PROVEEDORES through MySQL. There are four code fields: supplier (six digits),
' currency, payment method and location (four digits each). Each one has a matching combo box.
' Typing a full code strips its leading zeros and passes it to a Form1 search. Picking a name
' passes that name to a Form1 search. The picker buttons open modal lists, and the respuesta value
' they leave is written back into the code field, which runs the code handling again. Lines are
' added, edited and deleted through other forms and through direct SQL on
' LINEAS_PEDIDOS_A_PROVEEDORES, keyed by the read-only order number, while a_modificar holds the
' grid row chosen for editing or deleting. Saving needs at least one line and real supplier,
' currency and payment codes; cancelling deletes the lines already stored under the order number,
' and the form is hidden rather than closed in both cases.
Imports MySql.Data.MySqlClient

Public Class alta_pedido_a_proveedores
    ''' <summary>
    ''' Defaults to this form itself; the other handlers set the picker forms' own reclamado_por to
    ''' Me before showing them, so each picker has a reference back to this form.
    ''' </summary>
    Public reclamado_por As Form = Me
    Public respuesta_desc As String
    Public respuesta_ref As String
    Public respuesta_precio_sin_iva As String
    Public respuesta_tipo_iva As String
    Public respuesta_id As String
    ''' <summary>
    ''' Id of the grid line picked in DataGrid4, stored as trimmed text. The empty string means no
    ''' line is selected, and Button5 and Button6 then refuse to act. It is cleared after a delete,
    ''' a save and a confirmed cancel. The form is only hidden, so without that reset a stale id
    ''' would carry into its next use.
    ''' </summary>
    Public a_modificar As String = ""
    ''' <summary>
    ''' Trimmed text of column 1 of the selected grid row, set together with a_modificar on each
    ''' cell click.
    ''' </summary>
    Public desc_a_modificar As String
    ''' <summary>
    ''' Replacing each typed character with vbNullChar throws the keystroke away, so the order
    ''' number can only be set from code. It stays the key for both the stored lines and the header
    ''' row inserted on save.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cod_pedido.KeyPress
        e.KeyChar = vbNullChar
    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cod_pedido.TextChanged

    End Sub
    Private Sub alta_pedido_a_PROVEEDORES_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Opens the add-line dialog for the current order. The order number is copied in first so the
    ''' dialog knows which order it works on, and Form1 fills its article list. proviene_de tells
    ''' the dialog who called: 'Nouveau' for idioma 2 and 'Alta' otherwise. ShowDialog blocks until
    ''' that form closes.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        Linea_de_Pedido_a_PROVEEDORES.n_pedido.Text = cod_pedido.Text
        Form1.llenar_ARTICULOS_alta_linea_pedido_prove()
        Select Case My.Settings.idioma
            Case "1"
                Linea_de_Pedido_a_PROVEEDORES.proviene_de = "Alta"
            Case "2"
                Linea_de_Pedido_a_PROVEEDORES.proviene_de = "Nouveau"
            Case Else
                Linea_de_Pedido_a_PROVEEDORES.proviene_de = "Alta"
        End Select
        Linea_de_Pedido_a_PROVEEDORES.ShowDialog()
    End Sub

    ''' <summary>
    ''' Validates the supplier code only once it has exactly six characters and is not the '000000'
    ''' placeholder. Shorter text, or '000000', goes to the Else branch, which shows the placeholder
    ''' prompt in the supplier combo and disables Panel1. A six-character value that is not all
    ''' digits fails Like '######' and is reset to '000000'. That reset fires this handler again and
    ''' reaches the Else branch.
    ''' </summary>
    Private Sub cod_prove_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cod_prove.TextChanged
        If Len(cod_prove.Text) = 6 And Not cod_prove.Text = "000000" Then
            If Not (cod_prove.Text Like "######") Then
                MsgBox("Introduzca un codigo de Proveedor valido")
                cod_prove.Text = "000000"
                Exit Sub
            End If
            ' Strips leading zeros one at a time by testing the first character and dropping it
            ' with Mid. For example, '001234' becomes '01234', then '1234', and stops at the
            ' non-zero 1; '000001' ends as '1'. CDbl always gets a digit here, because the Like
            ' test has already required six digits.
            Dim Xcod_prove As String = cod_prove.Text
            If CDbl(Mid(Xcod_prove, 1, 1)) = 0 Then
                Xcod_prove = Mid(Xcod_prove, 2, 5)
                If CDbl(Mid(Xcod_prove, 1, 1)) = 0 Then
                    Xcod_prove = Mid(Xcod_prove, 2, 4)
                    If CDbl(Mid(Xcod_prove, 1, 1)) = 0 Then
                        Xcod_prove = Mid(Xcod_prove, 2, 3)
                        If CDbl(Mid(Xcod_prove, 1, 1)) = 0 Then
                            ' At this depth Xcod_prove has three characters, so Mid(…, 2, 2) keeps
                            ' the last two.
                            If CDbl(Mid(Xcod_prove, 1, 1)) = 0 Then
                                Xcod_prove = Mid(Xcod_prove, 2, 2)
                                If CDbl(Mid(Xcod_prove, 1, 1)) = 0 Then
                                    Xcod_prove = Mid(Xcod_prove, 2, 1)
                                    If CDbl(Mid(Xcod_prove, 1, 1)) = 0 Then
                                        Select Case My.Settings.idioma
                                            Case "1"
                                                MsgBox("Introduzca un codigo de Proveedor valido")
                                            Case "2"
                                                MsgBox("Entrez un code de vendeur valide")
                                            Case Else
                                                MsgBox("Introduzca un codigo de Proveedor valido")
                                        End Select

                                        ' Panel1 stays disabled while the code is not usable, so
                                        ' its controls cannot be used until a real supplier code
                                        ' is in place.
                                        Panel1.Enabled = False
                                        Exit Sub
                                    End If
                                Else

                                End If
                            Else

                            End If
                        End If
                    End If
                Else

                End If
            End If
            ' A usable code enables Panel1 and then sends the stripped value, such as '1234'
            ' rather than '001234', to Form1's supplier search.
            Panel1.Enabled = True
            Form1.busqu_provee_alta_pedido_prove(Xcod_prove)

        Else
            ' The placeholder text depends on idioma: '2' gives the French prompt and any other
            ' value the Spanish one. prove_SelectedIndexChanged compares against these exact
            ' strings, so the two places must stay in step.
            Select Case My.Settings.idioma
                Case "1"
                    prove.Text = "Seleccione Proveedor"
                Case "2"
                    prove.Text = "Sélectionnez Fournisseur"
                Case Else
                    prove.Text = "Seleccione Proveedor"
            End Select
            Panel1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Choosing the placeholder entry resets the code to '000000', which disables Panel1 through
    ''' cod_prove_TextChanged. Choosing any other entry hands the visible name to Form1's search by
    ''' name. The empty Catch swallows any exception raised along the way, with no message to the
    ''' user.
    ''' </summary>
    Private Sub prove_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prove.SelectedIndexChanged

        Try
            Select Case My.Settings.idioma
                Case "1"

                    If Not prove.Text = "Seleccione Proveedor" Then
                        Form1.busqu_pedido_prove_provee_nombre(prove.Text)
                    Else
                        cod_prove.Text = "000000"
                    End If

                Case "2"
                    If Not prove.Text = "Sélectionnez Fournisseur" Then
                        Form1.busqu_pedido_prove_provee_nombre(prove.Text)
                    Else
                        cod_prove.Text = "000000"
                    End If
                Case Else
                    If Not prove.Text = "Seleccione Proveedor" Then
                        Form1.busqu_pedido_prove_provee_nombre(prove.Text)
                    Else
                        cod_prove.Text = "000000"
                    End If
            End Select

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens the supplier list modally. respuesta is set to '000000' before ShowDialog, so if the
    ''' dialog leaves it untouched the code field gets the placeholder. The returned value is
    ''' written into cod_prove, whose TextChanged handler then validates it and runs the search.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        PROVEEDORES.reclamado_por = Me

        Form1.llenar_Proveedores()
        PROVEEDORES.respuesta = "000000"
        PROVEEDORES.ShowDialog()
        cod_prove.Text = PROVEEDORES.respuesta
    End Sub

    ''' <summary>
    ''' Shows calendar MC1. This field's text can only come from MC1, because typed keys are
    ''' discarded below.
    ''' </summary>
    Private Sub fechalistados1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados1.Click
        MC1.Visible = True
    End Sub

    ''' <summary>
    ''' Typed characters are dropped, so the order date can only be filled from the calendar, in the
    ''' yyyy-MM-dd form that the INSERT sends.
    ''' </summary>
    Private Sub fechalistados1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados1.KeyPress
        e.KeyChar = vbNullChar
    End Sub

    Private Sub fechalistados1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados1.TextChanged

    End Sub

    Private Sub fechalistados2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados2.Click
        MC2.Visible = True
    End Sub

    Private Sub fechalistados2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados2.KeyPress
        e.KeyChar = vbNullChar
    End Sub


    ''' <summary>
    ''' Both DateChanged and DateSelected write e.Start as zero-padded yyyy-MM-dd, so browsing and
    ''' clicking in the calendar both keep the field current. This text goes unchanged into the
    ''' Fecha column on save.
    ''' </summary>
    Private Sub MC1_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateChanged
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    ''' <summary>
    ''' Same pattern for the second date field, which is saved as Fecha_recepcion.
    ''' </summary>
    Private Sub MC2_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateChanged
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateSelected
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    ''' <summary>
    ''' Losing focus hides the calendar again, so clicking elsewhere closes it with no extra code.
    ''' </summary>
    Private Sub MC2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC2.LostFocus
        MC2.Visible = False
    End Sub
    Private Sub MC1_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateSelected
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC1.LostFocus
        MC1.Visible = False
    End Sub
    ''' <summary>
    ''' Same validation as the supplier code, but for four digits. A full, non-placeholder value
    ''' that is not all digits is reset to '0000'. Otherwise leading zeros are dropped: '0045'
    ''' becomes '045', then '45'. Text shorter than four characters does nothing here, so the combo
    ''' keeps whatever it showed.
    ''' </summary>
    Private Sub COD_DIV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COD_DIV.TextChanged
        If Len(COD_DIV.Text) = 4 And Not COD_DIV.Text = "0000" Then
            If Not (COD_DIV.Text Like "####") Then
                MsgBox("Introduzca un codigo de divisa valido")
                COD_DIV.Text = "0000"
                Exit Sub
            End If
            Dim xrefe As String = COD_DIV.Text
            If CDbl(Mid(xrefe, 1, 1)) = 0 Then
                xrefe = Mid(xrefe, 2, 3)
                If CDbl(Mid(xrefe, 1, 1)) = 0 Then
                    xrefe = Mid(xrefe, 2, 2)
                    If CDbl(Mid(xrefe, 1, 1)) = 0 Then
                        xrefe = Mid(xrefe, 2, 1)
                        If CDbl(Mid(xrefe, 1, 1)) = 0 Then
                            Select Case My.Settings.idioma
                                Case "1"
                                    MsgBox("Introduzca un codigo de divisa valido")
                                Case "2"
                                    MsgBox("Entrez un code devise valide")
                                Case Else
                                    MsgBox("Introduzca un codigo de divisa valido")
                            End Select

                            Exit Sub
                        End If
                    End If
                End If
            Else

            End If
            ' Form1's currency search receives the stripped value, for example '45' rather than
            ' '0045'.
            Form1.busqu_div_pedido_prove(xrefe)
        End If
    End Sub

    ''' <summary>
    ''' 'Seleccione Divisa' or 'Sélectionnez Devise', depending on idioma, counts as no choice and
    ''' sets the code back to '0000'. Any other entry is passed by name to Form1. Exceptions are
    ''' swallowed.
    ''' </summary>
    Private Sub div_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles div.SelectedIndexChanged
        Try
            Select Case My.Settings.idioma
                Case "1"
                    If Not div.Text = "Seleccione Divisa" Then
                        Form1.busqu_div_pedido_prove_nombre(div.Text)
                    Else
                        COD_DIV.Text = "0000"
                    End If
                Case "2"
                    If Not div.Text = "Sélectionnez Devise" Then
                        Form1.busqu_div_pedido_prove_nombre(div.Text)
                    Else
                        COD_DIV.Text = "0000"
                    End If
                Case Else
                    If Not div.Text = "Seleccione Divisa" Then
                        Form1.busqu_div_pedido_prove_nombre(div.Text)
                    Else
                        COD_DIV.Text = "0000"
                    End If
            End Select

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Works like the supplier picker: DIVISAS.respuesta starts at '0000', and whatever it holds
    ''' after the modal dialog becomes the currency code, which COD_DIV_TextChanged then validates.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        DIVISAS.reclamado_por = Me

        Form1.llenar_DIVISAS_divisa_Cuadro()
        DIVISAS.respuesta = "0000"
        DIVISAS.ShowDialog()
        COD_DIV.Text = DIVISAS.respuesta
    End Sub

    ''' <summary>
    ''' Four-digit payment-method code, handled like the currency code: '0120' is stripped to '120'
    ''' before Form1's payment search receives it.
    ''' </summary>
    Private Sub COD_F_PAGO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COD_F_PAGO.TextChanged
        If Len(COD_F_PAGO.Text) = 4 And Not COD_F_PAGO.Text = "0000" Then
            If Not (COD_F_PAGO.Text Like "####") Then
                MsgBox("Introduzca un codigo de Forma de Pago Valido.")
                COD_F_PAGO.Text = "0000"
                Exit Sub
            End If
            Dim xrefe As String = COD_F_PAGO.Text
            If CDbl(Mid(xrefe, 1, 1)) = 0 Then
                xrefe = Mid(xrefe, 2, 3)
                If CDbl(Mid(xrefe, 1, 1)) = 0 Then
                    xrefe = Mid(xrefe, 2, 2)
                    If CDbl(Mid(xrefe, 1, 1)) = 0 Then
                        xrefe = Mid(xrefe, 2, 1)
                        If CDbl(Mid(xrefe, 1, 1)) = 0 Then
                            Select Case My.Settings.idioma
                                Case "1"
                                    MsgBox("Introduzca un codigo de Forma de Pago Valido.")
                                Case "2"
                                    MsgBox("Entrez un code valide le formulaire de paiement.")
                                Case Else
                                    MsgBox("Introduzca un codigo de Forma de Pago Valido.")
                            End Select
                            Exit Sub
                        End If
                    End If
                End If
            Else

            End If
            Form1.busqu_f_p_pedido_provee(xrefe)
        End If
    End Sub
    ''' <summary>
    ''' Here the French text 'Paiement Sélectionnez' and the Spanish 'Seleccione Forma de Pago' are
    ''' the values that count as no choice and reset the code to '0000'.
    ''' </summary>
    Private Sub F_PAGO_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F_PAGO.SelectedIndexChanged
        Try
            Select Case My.Settings.idioma
                Case "1"
                    If Not F_PAGO.Text = "Seleccione Forma de Pago" Then
                        Form1.busqu_f_p_pedido_provee_nombre(F_PAGO.Text)
                    Else
                        COD_F_PAGO.Text = "0000"
                    End If
                Case "2"
                    If Not F_PAGO.Text = "Paiement Sélectionnez" Then
                        Form1.busqu_f_p_pedido_provee_nombre(F_PAGO.Text)
                    Else
                        COD_F_PAGO.Text = "0000"
                    End If
                Case Else
                    If Not F_PAGO.Text = "Seleccione Forma de Pago" Then
                        Form1.busqu_f_p_pedido_provee_nombre(F_PAGO.Text)
                    Else
                        COD_F_PAGO.Text = "0000"
                    End If
            End Select
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' FORMAS_DE_PAGO follows the same respuesta exchange, starting from '0000', and the result is
    ''' checked by COD_F_PAGO_TextChanged.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        FORMAS_DE_PAGO.reclamado_por = Me

        Form1.llenar_formas_depago_FORMAS_DE_PAGO()
        FORMAS_DE_PAGO.respuesta = "0000"
        FORMAS_DE_PAGO.ShowDialog()
        COD_F_PAGO.Text = FORMAS_DE_PAGO.respuesta
    End Sub
    ''' <summary>
    ''' Cancels the order after a Yes/No confirmation in the idioma language; answering No changes
    ''' nothing. On Yes, every row in LINEAS_PEDIDOS_A_PROVEEDORES with this order number is
    ''' deleted. Only Button9 inserts the header row, so without this delete the lines stored so far
    ''' would stay behind with no order row. The selection is then cleared and the form hidden.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Select Case My.Settings.idioma
            Case "1"
                Dim result1 As DialogResult
                result1 = MessageBox.Show("¿Esta seguro de que desea salir sin guardar el Pedido?", "D-TPV - Confirmacion", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                If result1 = Windows.Forms.DialogResult.Yes Then
                    a_modificar = ""
                    ' The shared connection is closed before Open, because opening an already open
                    ' MySqlConnection throws. Every database step in this form uses this
                    ' close-then-open pattern.
                    If Not Form1.dbCon Is Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Form1.dbCon.Open()
                    Dim sSql As String = "DELETE FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE codigo_pedido= @codigo_pedido;"
                    Dim cmd As New MySqlCommand
                    cmd.CommandText = sSql
                    cmd.CommandType = CommandType.Text
                    cmd.Connection = Form1.dbCon
                    ' The order number is bound as a parameter, not joined into the SQL text.
                    cmd.Parameters.AddWithValue("@codigo_pedido", cod_pedido.Text)
                    cmd.ExecuteNonQuery()
                    Form1.dbCon.Close()
                    Me.Hide()
                Else

                End If
                Exit Sub
            Case "2"
                Dim result1 As DialogResult
                result1 = MessageBox.Show("Etes-vous sûr de vouloir quitter sans sauvegarder l'Ordre?", "D-TPV - Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                If result1 = Windows.Forms.DialogResult.Yes Then
                    a_modificar = ""
                    If Not Form1.dbCon Is Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Form1.dbCon.Open()
                    Dim sSql As String = "DELETE FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE codigo_pedido= @codigo_pedido;"
                    Dim cmd As New MySqlCommand
                    cmd.CommandText = sSql
                    cmd.CommandType = CommandType.Text
                    cmd.Connection = Form1.dbCon
                    cmd.Parameters.AddWithValue("@codigo_pedido", cod_pedido.Text)
                    cmd.ExecuteNonQuery()
                    Form1.dbCon.Close()
                    Me.Hide()
                Else

                End If
                Exit Sub
            Case Else
                Dim result1 As DialogResult
                result1 = MessageBox.Show("¿Esta seguro de que desea salir sin guardar el Pedido?", "D-TPV - Confirmacion", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                If result1 = Windows.Forms.DialogResult.Yes Then
                    a_modificar = ""
                    If Not Form1.dbCon Is Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Form1.dbCon.Open()
                    Dim sSql As String = "DELETE FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE codigo_pedido= @codigo_pedido;"
                    Dim cmd As New MySqlCommand
                    cmd.CommandText = sSql
                    cmd.CommandType = CommandType.Text
                    cmd.Connection = Form1.dbCon
                    cmd.Parameters.AddWithValue("@codigo_pedido", cod_pedido.Text)
                    cmd.ExecuteNonQuery()
                    Form1.dbCon.Close()
                    Me.Hide()
                Else

                End If
        End Select

    End Sub
    ''' <summary>
    ''' Four-digit location code with the same checks and zero stripping. For example, '0003'
    ''' becomes '003', then '03', then '3' before Form1's location search.
    ''' </summary>
    Private Sub cod_loc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cod_loc.TextChanged
        If Len(cod_loc.Text) = 4 And Not cod_loc.Text = "0000" Then
            If Not (cod_loc.Text Like "####") Then
                MsgBox("Introduzca un codigo de Local valido")
                cod_loc.Text = "0000"
                Exit Sub
            End If
            Dim xrefe As String = cod_loc.Text
            If CDbl(Mid(xrefe, 1, 1)) = 0 Then
                xrefe = Mid(xrefe, 2, 3)
                If CDbl(Mid(xrefe, 1, 1)) = 0 Then
                    xrefe = Mid(xrefe, 2, 2)
                    If CDbl(Mid(xrefe, 1, 1)) = 0 Then
                        xrefe = Mid(xrefe, 2, 1)
                        If CDbl(Mid(xrefe, 1, 1)) = 0 Then
                            Select Case My.Settings.idioma
                                Case "1"
                                    MsgBox("Introduzca un codigo de Local valido")
                                Case "2"
                                    MsgBox("Entrez un code valide local")
                                Case Else
                                    MsgBox("Introduzca un codigo de Local valido")
                            End Select
                            Exit Sub
                        End If
                    End If
                End If
            Else

            End If
            Form1.busqu_local_pedido_prove(xrefe)
        End If
    End Sub
    ''' <summary>
    ''' The entries 'Seleccione Local' and 'Sélectionnez Local' count as no choice and reset cod_loc
    ''' to '0000'; other entries go by name to Form1.
    ''' </summary>
    Private Sub loc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loc.SelectedIndexChanged
        Try
            Select Case My.Settings.idioma
                Case "1"

                    If Not loc.Text = "Seleccione Local" Then
                        Form1.busqu_loc_pedido_prove_nombre(loc.Text)
                    Else
                        cod_loc.Text = "0000"
                    End If
                Case "2"
                    If Not loc.Text = "Sélectionnez Local" Then
                        Form1.busqu_loc_pedido_prove_nombre(loc.Text)
                    Else
                        cod_loc.Text = "0000"
                    End If
                Case Else
                    If Not loc.Text = "Seleccione Local" Then
                        Form1.busqu_loc_pedido_prove_nombre(loc.Text)
                    Else
                        cod_loc.Text = "0000"
                    End If
            End Select

        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Form1.showgrid2 is called before LOCALES opens. The usual respuesta exchange, starting from
    ''' '0000', then fills cod_loc.
    ''' </summary>
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        LOCALES.reclamado_por = Me
        Form1.showgrid2()
        LOCALES.respuesta = "0000"
        LOCALES.ShowDialog()
        cod_loc.Text = LOCALES.respuesta
    End Sub
    Private Sub DataGrid4_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellClick

        ' Row index -1 is the header row, so clicks on the header are ignored.
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        ' Cells(0) holds the line id. A row whose id converts to an empty string, such as a DBNull
        ' cell, leaves the selection unchanged.
        Dim cod_mod As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If cod_mod.ToString = "" Then
            Exit Sub
        End If
        Dim cod_mod2 As Object
        cod_mod2 = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' Str puts a leading space before non-negative numbers, so an id of 15 becomes ' 15'. Trim
        ' removes the space, giving the '15' that is tested against '' elsewhere and bound in the
        ' delete.
        a_modificar = Str(cod_mod2)
        a_modificar = a_modificar.Trim
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim

    End Sub


    ''' <summary>
    ''' Repeats the CellClick logic, so clicking the content inside a cell sets the same selection.
    ''' Both events can fire for one click and simply set the same values twice.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick

        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim cod_mod As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If cod_mod.ToString = "" Then
            Exit Sub
        End If
        Dim cod_mod2 As Object
        cod_mod2 = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        a_modificar = Str(cod_mod2)
        a_modificar = a_modificar.Trim
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim

    End Sub
    ''' <summary>
    ''' Editing needs a selected line. With a_modificar empty, this shows a prompt in Spanish,
    ''' French or, for idioma 3, English, and stops. Otherwise the edit form gets the caller tag
    ''' 'Alta', the order number and the line id. Its Timer1 is enabled before ShowDialog, so it is
    ''' already running when the modal form opens.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Linea a Modificar")
                Case "2"
                    MsgBox("Sélectionnez la ligne à modifier")
                Case "3"
                    MsgBox("Select Line to Edit")
                Case Else
                    MsgBox("Seleccione Linea a Modificar")
            End Select
            Exit Sub
        End If

        modificar_linea_de_pedido_a_proveedores.proviene_de = "Alta"
        modificar_linea_de_pedido_a_proveedores.n_pedido.Text = cod_pedido.Text
        modificar_linea_de_pedido_a_proveedores.id_linea.Text = a_modificar
        modificar_linea_de_pedido_a_proveedores.Timer1.Enabled = True
        modificar_linea_de_pedido_a_proveedores.ShowDialog()
    End Sub
    ''' <summary>
    ''' Deletes the selected line by its id after a confirmation, reports the result, refills the
    ''' grid for this order through Form1 and clears a_modificar. A second delete therefore needs a
    ''' new selection, and answering No changes nothing.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione el Linea a Eliminar")
                Case "2"

                    MsgBox("Select Line supprimer")
                Case "3"
                    MsgBox("Select Line to Delete")
                Case Else
                    MsgBox("Seleccione el Linea a Eliminar")
            End Select
            Exit Sub
        End If
        Dim Cadcero As String
        Cadcero = a_modificar
        ' Left-pads the id with zeros to four characters: '7' becomes '0007', and '12345' is left
        ' as it is.
        While Len(Cadcero) < 4
            Cadcero = "0" & Cadcero
        End While

        Select Case My.Settings.idioma
            Case "1"
                Dim result1 As DialogResult
                ' Delete dialogs exist for idioma 1, 2 and 3; any other value gets the Spanish
                ' one.
                result1 = MessageBox.Show("¿Esta seguro de que desea eliminar la linea?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                If result1 = Windows.Forms.DialogResult.Yes Then
                    If Not Form1.dbCon Is Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Form1.dbCon.Open()
                    Dim sSql As String = "DELETE FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE id = @id;"
                    Dim cmd As New MySqlCommand
                    cmd.CommandText = sSql
                    cmd.CommandType = CommandType.Text
                    cmd.Connection = Form1.dbCon
                    ' The trimmed grid id, such as '15', is bound as the @id value to match the
                    ' line row.
                    cmd.Parameters.AddWithValue("@id", a_modificar)
                    cmd.ExecuteNonQuery()
                    MsgBox("Datos Borrados.")
                    Form1.dbCon.Close()
                    ' The grid is refilled from the database for the same order number, so the
                    ' deleted line disappears from DataGrid4.
                    Form1.llenar_lineas_pedido_A_Proveedores(cod_pedido.Text)
                    a_modificar = ""
                Else

                End If

            Case "2"
                Dim result1 As DialogResult
                result1 = MessageBox.Show("Etes-vous sûr de vouloir supprimer la ligne?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                If result1 = Windows.Forms.DialogResult.Yes Then
                    If Not Form1.dbCon Is Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Form1.dbCon.Open()
                    Dim sSql As String = "DELETE FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE id = @id;"
                    Dim cmd As New MySqlCommand
                    cmd.CommandText = sSql
                    cmd.CommandType = CommandType.Text
                    cmd.Connection = Form1.dbCon
                    cmd.Parameters.AddWithValue("@id", a_modificar)
                    cmd.ExecuteNonQuery()
                    MsgBox("supprimé des données.")
                    Form1.dbCon.Close()
                    Form1.llenar_lineas_pedido_A_Proveedores(cod_pedido.Text)
                    a_modificar = ""
                Else

                End If

            Case "3"
                Dim result1 As DialogResult
                result1 = MessageBox.Show("Are you sure you want to delete the line?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                If result1 = Windows.Forms.DialogResult.Yes Then
                    If Not Form1.dbCon Is Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Form1.dbCon.Open()

                    Dim sSql As String = "DELETE FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE id = @id;"
                    Dim cmd As New MySqlCommand
                    cmd.CommandText = sSql
                    cmd.CommandType = CommandType.Text
                    cmd.Connection = Form1.dbCon
                    cmd.Parameters.AddWithValue("@id", a_modificar)
                    cmd.ExecuteNonQuery()
                    MsgBox("deleted data.")
                    Form1.dbCon.Close()
                    Form1.llenar_lineas_pedido_A_Proveedores(cod_pedido.Text)
                    a_modificar = ""
                Else

                End If

            Case Else
                Dim result1 As DialogResult
                result1 = MessageBox.Show("¿Esta seguro de que desea eliminar la linea?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                If result1 = Windows.Forms.DialogResult.Yes Then
                    If Not Form1.dbCon Is Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Form1.dbCon.Open()

                    Dim sSql As String = "DELETE FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE id = @id;"
                    Dim cmd As New MySqlCommand
                    cmd.CommandText = sSql
                    cmd.CommandType = CommandType.Text
                    cmd.Connection = Form1.dbCon
                    cmd.Parameters.AddWithValue("@id", a_modificar)
                    cmd.ExecuteNonQuery()
                    MsgBox("Datos Borrados.")
                    Form1.dbCon.Close()
                    Form1.llenar_lineas_pedido_A_Proveedores(cod_pedido.Text)
                    a_modificar = ""
                Else

                End If
        End Select


    End Sub
    ''' <summary>
    ''' Saves the order header. It runs only when DataGrid4 has at least one row; an empty grid
    ''' skips straight to the 'add an article' message at the end. Payment method, currency and
    ''' supplier are checked against their placeholders in that order, and the first missing one
    ''' stops the save with a message in the idioma language.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If DataGrid4.RowCount > 0 Then
            Dim sSql As New MySqlCommand
            Dim Xcod_prove As String
            Dim Xcod_div As String
            Dim Xcod_f_pago As String
            Dim Xcod_local As String
            Select Case My.Settings.idioma
                Case "1"
                    If COD_F_PAGO.Text = "0000" Then
                        MsgBox("Por favor seleccione Forma de Pago.")
                        Exit Sub
                    End If
                    If COD_DIV.Text = "0000" Then
                        MsgBox("Por favor seleccione Divisa.")
                        Exit Sub
                    End If
                    If cod_prove.Text = "000000" Then
                        MsgBox("Por favor seleccione Proveedor.")
                        Exit Sub
                    End If
                Case "2"
                    If COD_F_PAGO.Text = "0000" Then
                        MsgBox("S'il vous plaît Sélectionnez paiement.")
                        Exit Sub
                    End If
                    If COD_DIV.Text = "0000" Then
                        MsgBox("S'il vous plaît sélectionnez Devise.")
                        Exit Sub
                    End If
                    If cod_prove.Text = "000000" Then
                        MsgBox("S'il vous plaît sélectionner fournisseur.")
                        Exit Sub
                    End If
                Case "3"
                    If COD_F_PAGO.Text = "0000" Then
                        MsgBox("Please Select payment.")
                        Exit Sub
                    End If
                    If COD_DIV.Text = "0000" Then
                        MsgBox("Please select Currency.")
                        Exit Sub
                    End If
                    If cod_prove.Text = "000000" Then
                        MsgBox("Please select Provider.")
                        Exit Sub
                    End If
                Case Else
                    If COD_F_PAGO.Text = "0000" Then
                        MsgBox("Por favor seleccione Forma de Pago.")
                        Exit Sub
                    End If
                    If COD_DIV.Text = "0000" Then
                        MsgBox("Por favor seleccione Divisa.")
                        Exit Sub
                    End If
                    If cod_prove.Text = "000000" Then
                        MsgBox("Por favor seleccione Proveedor.")
                        Exit Sub
                    End If
            End Select ' Codigo proveedor
            ' Leading zeros are stripped again for the stored supplier code: '000007' goes through
            ' '00007', '0007', '007' and '07' to '7'. The innermost steps sit in a Try whose Catch
            ' stores '0'. A remainder that tests as zero is also stored as '0'.
            Xcod_prove = cod_prove.Text
            If CDbl(Mid(Xcod_prove, 1, 1)) = 0 Then
                Xcod_prove = Mid(Xcod_prove, 2, 5)
                If CDbl(Mid(Xcod_prove, 1, 1)) = 0 Then
                    Xcod_prove = Mid(Xcod_prove, 2, 4)
                    If CDbl(Mid(Xcod_prove, 1, 1)) = 0 Then
                        Xcod_prove = Mid(Xcod_prove, 2, 3)
                        If CDbl(Mid(Xcod_prove, 1, 1)) = 0 Then

                            Xcod_prove = Mid(Xcod_prove, 2, 2)
                            Try

                                If CDbl(Mid(Xcod_prove, 1, 1)) = 0 Then
                                    Xcod_prove = Mid(Xcod_prove, 2, 1)
                                    If CDbl(Mid(Xcod_prove, 1, 1)) = 0 Then
                                        Xcod_prove = "0"
                                    End If
                                End If
                            Catch
                                Xcod_prove = "0"
                            End Try
                        End If
                    Else

                    End If

                End If
            Else

            End If

            'codigo DIVISA
            Xcod_div = COD_DIV.Text
            ' The currency code is stripped the same way: '0020' becomes '020', then '20'.
            If CDbl(Mid(Xcod_div, 1, 1)) = 0 Then
                Xcod_div = Mid(Xcod_div, 2, 3)
                If CDbl(Mid(Xcod_div, 1, 1)) = 0 Then
                    Xcod_div = Mid(Xcod_div, 2, 2)
                    If CDbl(Mid(Xcod_div, 1, 1)) = 0 Then
                        Xcod_div = Mid(Xcod_div, 2, 1)
                        If CDbl(Mid(Xcod_div, 1, 1)) = 0 Then
                            Xcod_div = "0"
                        End If
                    End If

                End If


            Else

            End If

            'C F Pago
            Xcod_f_pago = COD_F_PAGO.Text

            ' The payment-method code is stripped the same way: '0105' becomes '105'.
            If CDbl(Mid(Xcod_f_pago, 1, 1)) = 0 Then
                Xcod_f_pago = Mid(Xcod_f_pago, 2, 3)
                If CDbl(Mid(Xcod_f_pago, 1, 1)) = 0 Then
                    Xcod_f_pago = Mid(Xcod_f_pago, 2, 2)
                    If CDbl(Mid(Xcod_f_pago, 1, 1)) = 0 Then
                        Xcod_f_pago = Mid(Xcod_f_pago, 2, 1)
                        If CDbl(Mid(Xcod_f_pago, 1, 1)) = 0 Then
                            Xcod_f_pago = "0"
                        End If
                    End If
                End If


            Else

            End If
            'Codigo local
            Xcod_local = cod_loc.Text

            ' The checks above do not require a location code, so a '0000' location runs through
            ' every step here and is stored as '0'.
            If CDbl(Mid(Xcod_local, 1, 1)) = 0 Then
                Xcod_local = Mid(Xcod_local, 2, 3)
                If CDbl(Mid(Xcod_local, 1, 1)) = 0 Then
                    Xcod_local = Mid(Xcod_local, 2, 2)
                    If CDbl(Mid(Xcod_local, 1, 1)) = 0 Then
                        Xcod_local = Mid(Xcod_local, 2, 1)
                        If CDbl(Mid(Xcod_local, 1, 1)) = 0 Then
                            Xcod_local = "0"
                        End If
                    End If
                End If


            Else

            End If


            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()

            ' Inserts one header row keyed by the order number. Recibido, Albaran and Factura
            ' start as the literal 'No', and Importe takes the text of total_sin. Fecha and
            ' Fecha_recepcion get whatever text the two date fields hold, normally the yyyy-MM-dd
            ' value written by the calendars.
            sSql.CommandText = "INSERT INTO PEDIDOS_A_PROVEEDORES (id,codigo_proveedor,proveedor,codigo_divisa,codigo_forma_de_pago,codigo_local,referencia_pedido,expedicion,observaciones,Ccondiciones,detalles_envio,portes,albara_valorado,Fecha,Fecha_recepcion,Recibido,Albaran,Factura,Importe) values(@id,@codigo_proveedor,@proveedor,@codigo_divisa,@codigo_forma_de_pago,@codigo_local,@referencia_pedido,@expedicion,@observaciones,@condiciones,@detalles_envio,@portes,@albara_valorado,@fecha,@fecha_recepcion,'No','No','No',@importe)"
            ' @id takes the same order number under which the lines were stored, which links the
            ' header to its lines.
            sSql.Parameters.AddWithValue("@id", cod_pedido.Text)
            sSql.Parameters.AddWithValue("@codigo_proveedor", Xcod_prove)
            ' The supplier name is saved exactly as shown in the combo, next to its stripped code.
            sSql.Parameters.AddWithValue("@proveedor", prove.Text)
            sSql.Parameters.AddWithValue("@codigo_divisa", Xcod_div)
            sSql.Parameters.AddWithValue("@codigo_forma_de_pago", Xcod_f_pago)
            sSql.Parameters.AddWithValue("@codigo_local", Xcod_local)
            sSql.Parameters.AddWithValue("@referencia_pedido", referencia_del_pedido.Text)
            sSql.Parameters.AddWithValue("@expedicion", expedicion.Text)
            sSql.Parameters.AddWithValue("@observaciones", observaciones.Text)
            sSql.Parameters.AddWithValue("@condiciones", condiciones.Text)
            sSql.Parameters.AddWithValue("@detalles_envio", detalles_envio.Text)
            sSql.Parameters.AddWithValue("@portes", portes.Text)
            sSql.Parameters.AddWithValue("@albara_valorado", albaran_valorado.Text)
            sSql.Parameters.AddWithValue("@fecha", fechalistados1.Text)
            sSql.Parameters.AddWithValue("@fecha_recepcion", fechalistados2.Text)
            sSql.Parameters.AddWithValue("@importe", total_sin.Text)
            sSql.CommandType = CommandType.Text
            sSql.Connection = Form1.dbCon
            sSql.ExecuteNonQuery()
            Form1.dbCon.Close()
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Datos Guardados")
                Case "2"
                    MsgBox("Données sauvegardées")
                Case "3"
                    MsgBox("Data Saved")
                Case Else
                    MsgBox("Datos Guardados")
            End Select
            ' After the insert, the selection is cleared, the form is hidden and Form1's order
            ' list is refilled. Exit Sub stops the empty-order message below from showing after a
            ' save.
            a_modificar = ""
            Me.Hide()
            Form1.llenar_PEDIDOS_A_Proveedores()
            Exit Sub
        End If
        Select Case My.Settings.idioma
            Case "1"
                MsgBox("Introduzca algun articulo al pedido")
            Case "2"
                ' U+200B is the zero-width space, so the two characters take up no visible room
                ' between 'sur' and 'commande'.
                MsgBox("S'il vous plaît entrer un peu de produit sur " & ChrW(&H200B) & ChrW(&H200B) & "commande")
            Case "3"
                MsgBox("Enter any item to order")
            Case Else
                MsgBox("Introduzca algun articulo al pedido")
        End Select

        Exit Sub
    End Sub

    ''' <summary>
    ''' total_sin is only read at save time, as the order amount, so changes to it need no handling
    ''' here.
    ''' </summary>
    Private Sub total_sin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles total_sin.TextChanged

    End Sub
End Class
