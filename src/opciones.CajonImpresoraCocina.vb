' Stores the point-of-sale options from this form in My.Settings and saves them after each change.
' These options cover the kitchen printer, the cash drawer, stock control, the delivery mode, the
' default VAT and the invoice series. Check boxes become the strings "1" or "0". Some handlers
' also pass the value to Form1.insertar_CONFIGURACION under a short key name. Check3 turns the
' kitchen-printer controls on or off, Button1 picks the printer, and Button2 sends a test page to
' the saved printer name. The delivery-mode radio buttons also switch the md/mp controls on both
' Form1 and TPV.
Imports System
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms


Partial Public Class opciones
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The DatosRecibidos event of this socket client copies each received string into los_datos.
    ''' </summary>
    Private WithEvents socketCliente As ClaseClienteSocket

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Records whether the cash drawer is connected as the string flag "1" when checked and "0"
    ''' otherwise, saved at once.
    ''' </summary>
    Private Sub Check2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check2.CheckedChanged
        Dim resu As String
        If Check2.Checked = True Then
            resu = "1"

        Else
            resu = "0"


        End If
        My.Settings.cajon_conectado = resu
        My.Settings.Save()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only an OK result changes anything: the chosen printer becomes PrintDocument1's settings
        ' and the saved kitchen printer name, and the test button is enabled because a name now
        ' exists.
        If prtDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = prtDialog.PrinterSettings
            My.Settings.impresora_cocina = prtDialog.PrinterSettings.PrinterName
            My.Settings.Save()
            Button2.Enabled = True

        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Takes the printer name from the saved setting, so the test goes to the stored kitchen
        ' printer even when Button1 was not used in this session.
        PrintDocument1.PrinterSettings.PrinterName = My.Settings.impresora_cocina
        PrintDocument1.Print()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The test page is a single bold line at position (10, 20).
        e.Graphics.DrawString("Prueba Impresion Cocina: ", New System.Drawing.Font("Tahoma", 10, FontStyle.Bold), Brushes.Black, 10, 20)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrintDocument1.PrinterSettings.PrinterName = My.Settings.impresora_cocina
        PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' Check3 decides whether a kitchen printer is used. Checking it enables the dependent
    ''' controls, but the test button only when a printer name has already been saved. Unchecking it
    ''' disables all five controls.
    ''' </summary>
    Private Sub Check3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check3.CheckedChanged
        Dim resu As String
        If Check3.Checked = True Then
            resu = "1"
            Check4.Enabled = True
            CheckBox38.Enabled = True
            Button1.Enabled = True
            Button36.Enabled = True

            If My.Settings.impresora_cocina = "" Then
                Button2.Enabled = False

            Else
                Button2.Enabled = True
            End If


        Else
            resu = "0"
            Check4.Enabled = False
            CheckBox38.Enabled = False
            Button1.Enabled = False
            Button2.Enabled = False
            Button36.Enabled = False
        End If
        My.Settings.tiene_impre_cocina = resu
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Stores the kitchen auto-print flag in the same "1"/"0" form as the other check boxes.
    ''' </summary>
    Private Sub Check4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check4.CheckedChanged
        Dim resu As String
        If Check4.Checked = True Then
            resu = "1"


        Else
            resu = "0"

        End If
        My.Settings.impr_cocina_Auto = resu
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' This is the n_vend click. It saves and then hides the form instead of closing it, so the
    ''' instance and its control state stay available to be shown again.
    ''' </summary>
    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles n_vend.Click

        My.Settings.Save()
        Me.Hide()
    End Sub

    Private Sub opciones_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        My.Settings.Save()
    End Sub

    Private Sub socketCliente_DatosRecibidos(ByVal datos As String) Handles socketCliente.DatosRecibidos
        los_datos = datos

    End Sub

    ''' <summary>
    ''' Draws the page for Button4's document.
    ''' </summary>
    Private Sub prt_PrintPage_Abrir(ByVal sender As Object, _
    ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim fuente_small As System.Drawing.Font
        fuente_small = New Font("Arial", 10, FontStyle.Regular)

        Dim LeftIndent As Single = e.MarginBounds.Left
        Dim TopIndent As Single = e.MarginBounds.Top
        Dim YPos As Single
        ' YPos is never assigned, so TopIndent stays at the top margin.
        TopIndent += YPos

        ' Chr turns each text box's text into a character code. For example, text "27" gives the
        ' character with code 27. The five characters are drawn as one string at the margin
        ' corner. Text that is not a number makes the conversion fail while printing.
        e.Graphics.DrawString(Chr(TextBox1.Text) & Chr(Me.TextBox2.Text) & Chr(Me.TextBox3.Text) & Chr(Me.TextBox4.Text) & Chr(Me.TextBox5.Text), fuente_small, Brushes.Black, LeftIndent, TopIndent)
        ' No more pages.
        e.HasMorePages = False

    End Sub
    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' A new document is built on every click, and no printer name is set, so the page goes to
        ' the default printer. Any error from Print is shown in a message box.
        Dim prt As New System.Drawing.Printing.PrintDocument()
        AddHandler prt.PrintPage, AddressOf prt_PrintPage_Abrir
        Try
            prt.Print()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub ComboBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress


        e.KeyChar = ""


    End Sub

    ''' <summary>
    ''' Each language setting (idioma "1", "2", "3" or any other value) has its own placeholder
    ''' item. The selected port is saved only when it is not that placeholder. For example, with
    ''' idioma "3", choosing "Select" saves nothing, while choosing any other item saves that item's
    ''' text.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        Select Case My.Settings.idioma

            Case Is = "1"
                If ComboBox1.SelectedItem <> "Seleccionar" Then
                    My.Settings.Puerto_cajon = ComboBox1.SelectedItem
                    My.Settings.Save()
                Else


                End If


            Case Is = "2"
                If ComboBox1.SelectedItem <> "Sélectionnez" Then
                    My.Settings.Puerto_cajon = ComboBox1.SelectedItem
                    My.Settings.Save()
                Else

                End If
            Case Is = "3"
                If ComboBox1.SelectedItem <> "Select" Then
                    My.Settings.Puerto_cajon = ComboBox1.SelectedItem
                    My.Settings.Save()

                Else

                End If
            Case Else
                If ComboBox1.SelectedItem <> "Seleccionar" Then
                    My.Settings.Puerto_cajon = ComboBox1.SelectedItem
                    My.Settings.Save()

                Else

                End If

        End Select


    End Sub

    Private Sub CheckBox1_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

        Dim resu As String
        If CheckBox2.Checked = True Then
            resu = "1"

        Else
            resu = "0"


        End If
        ' The stock-control flag is saved locally and also copied through insertar_CONFIGURACION
        ' under the key "c_st.dp".
        My.Settings.controlar_stock = resu
        My.Settings.Save()

        Form1.insertar_CONFIGURACION("c_st.dp", My.Settings.controlar_stock, True)


    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(start_Up(True), MsgBoxStyle.OkOnly, Nothing)
    End Sub
    'INI. Método de Inicio.
    Private Function start_Up(ByVal bCrear As Boolean) As String
        Dim bReturn As Boolean = True
        Dim ProductoName As String = System.Windows.Forms.Application.ProductName.ToString
        Dim strReturn As String = ""
        Try
            ' Opens, or creates, the machine-wide Run key. Values in this key name programs that
            ' Windows launches at sign-in.
            Using reg_Run As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
            With reg_Run
                .OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)?.Dispose()
                ' When bCrear is True, the method writes a value named after the product that
                ' points at this executable, and returns success at once. When it is False, the
                ' method deletes that value only if it holds text; otherwise it reports that
                ' nothing was registered.
                Select Case bCrear
                    Case False
                        ' The default of "" lets a missing value be handled the same way as an
                        ' empty one.
                        If .GetValue(ProductoName, "").ToString <> "" Then
                            .DeleteValue(ProductoName)
                            strReturn = "Ok .. D-TPV NO Iniciará con windows"
                        Else
                            strReturn = "No se eliminó , por que el programa no iniciaba con windows"
                        End If

                    Case True
                        .SetValue(ProductoName, Application.ExecutablePath.ToString)
                        Return "Ok .. D-TPV Iniciará con windows"
                End Select
            End With
            End Using

        Catch ex As Exception
            ' Any exception ends up as the returned message, so callers always have text to show.
            strReturn = ex.Message.ToString
        End Try
        Return strReturn

    End Function
    'FIN. Método de Inicio.

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(start_Up(False), MsgBoxStyle.OkOnly, Nothing)
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' A checked RadioButton1 means delivery mode is off. The setting is copied to "mod_D.dp", and
    ''' md and mp are set to opposite visibility on Form1 and on TPV so both forms match.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            My.Settings.modo_domiciliacion = False
        Else
            My.Settings.modo_domiciliacion = True
        End If
        My.Settings.Save()
        Form1.insertar_CONFIGURACION("mod_D.dp", My.Settings.modo_domiciliacion, True)

        If My.Settings.modo_domiciliacion = False Then
            Form1.md.Visible = False
            Form1.mp.Visible = True

            TPV.md.Visible = False
            TPV.mp.Visible = True

        Else
            Form1.md.Visible = True
            Form1.mp.Visible = False

            TPV.md.Visible = True
            TPV.mp.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' This mirrors RadioButton1. Switching the selection fires CheckedChanged on both buttons, and
    ''' both handlers arrive at the same stored value.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            My.Settings.modo_domiciliacion = True
        Else
            My.Settings.modo_domiciliacion = False
        End If
        My.Settings.Save()
        Form1.insertar_CONFIGURACION("mod_D.dp", My.Settings.modo_domiciliacion, True)

        If My.Settings.modo_domiciliacion = False Then
            Form1.md.Visible = False
            Form1.mp.Visible = True
            TPV.md.Visible = False
            TPV.mp.Visible = True
        Else
            Form1.md.Visible = True
            Form1.mp.Visible = False
            TPV.md.Visible = True
            TPV.mp.Visible = False
        End If

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' The selected index is stored, not the text, so it depends on the order of iva's items.
        ' If nothing is selected, the value stored is -1.
        My.Settings.iva_defecto = iva.SelectedIndex
        My.Settings.Save()
        Form1.insertar_CONFIGURACION("iva_def.dp", My.Settings.iva_defecto, True)

        Dim ua As String
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' The invoice series index is kept only in local settings. Unlike the VAT default, it is
        ' not passed to insertar_CONFIGURACION.
        My.Settings.Serie_facturas = id_serie.SelectedIndex
        My.Settings.Save()
    End Sub
End Class
