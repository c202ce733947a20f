' Leaves the point-of-sale screen for the main form, and loads one article's fields from the
' database into the temporary article form. Leaving is refused while the grid still holds lines.
' Otherwise the secondary display is reset to a welcome message in the configured language, and
' Form1 may reconnect while its CERRANDO_TICKET flag is raised. This form is then hidden, optional
' monthly and daily sales summaries are computed, and the floating quantities window may be
' reopened before Form1 is shown. The article loader reopens the shared Form1.dbCon around one
' parameterized query and closes it again afterwards.
Imports MySql.Data.MySqlClient
Imports System.Management
Imports Newtonsoft.Json
Imports System.Drawing.Printing
Imports System.Drawing



Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    Private Property n_ped As ToolStripStatusLabel


    ''' <summary>
    ''' A non-empty DataGridView1 means a ticket is still open. In that case the only effect is a
    ''' Msg_temp warning in the chosen language, and the screen stays as it is.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If DataGridView1.RowCount = 0 Then
            dat_contac_cliente.Visible = False
            dat_gen_cliente.Visible = True
            '' esconde el display secundario IMAGEN/VIDEO propaganda
            Select Case My.Settings.idioma
                ' Language "1" and the Case Else fallback handle the display the same way: display
                ' type "0" writes two text lines, and type "1" shows the display_Secundario idle
                ' panel instead. Languages "2" and "3" always write text lines, whatever the
                ' display type.
                Case "1"
                    '' esconde el display secundario IMAGEN/VIDEO propaganda
                    If My.Settings.usar_display = "1" Then
                        Select Case My.Settings.tipo_display_secundario
                            Case "0"
                                Form1.escribir_lineas_texto("   TERMINAL D-TPV   ", "INICIADO, BIENVENIDO")
                            Case "1"
                                display_Secundario.Show()
                                display_Secundario.Panel_reposo.Visible = True
                                display_Secundario.Label_reposo.Text = "   TERMINAL D-TPV INICIADO, BIENVENIDO"
                        End Select
                    End If
                Case "2"
                    If My.Settings.usar_display = "1" Then
                        Form1.escribir_lineas_texto("   TERMINAL D-TPV   ", "COMMENCER, BIENVENUE")

                    End If
                Case "3"
                    If My.Settings.usar_display = "1" Then
                        Form1.escribir_lineas_texto("   D-TPV TERMINAL   ", "  STARTED, WELCOME  ")

                    End If
                Case Else
                    If My.Settings.usar_display = "1" Then
                        Select Case My.Settings.tipo_display_secundario
                            Case "0"
                                Form1.escribir_lineas_texto("   TERMINAL D-TPV   ", "INICIADO, BIENVENIDO")
                            Case "1"
                                display_Secundario.Show()
                                display_Secundario.Panel_reposo.Visible = True
                                display_Secundario.Label_reposo.Text = "   TERMINAL D-TPV INICIADO, BIENVENIDO"
                        End Select
                    End If
            End Select
            Form1.MODO_TPV = False
            ' The flag is raised only for the span of the optional Conexion call, which runs only
            ' when conn.Text is "2".
            Form1.CERRANDO_TICKET = True
            If Form1.conn.Text = "2" Then
                Form1.Conexion()
            End If
            Form1.CERRANDO_TICKET = False


            Try

            Catch ex As Exception

            End Try
            ' Hiding rather than closing keeps this form's instance and its controls for the next
            ' return to sale mode.
            Me.Hide()
            If Form1.es_gestion = "1" Then
                If My.Settings.mostrar_resumen_ventas = "1" Then
                    Form1.SACAR_vENTAS_MES()
                End If
                ' DoEvents between the two summary calls lets pending window messages be
                ' processed, so the UI can repaint after the monthly totals.
                Application.DoEvents()
                If My.Settings.mostrar_resumen_ventas = "1" Then
                    Form1.SACAR_vENTAS_dia()
                End If

            End If
            ' The floating window reopens at the saved V_E_X/V_E_Y position, and its Button4 and
            ' Button5 are shown only when the np setting is "1".
            If opciones.CheckBox84.Checked = True Then '' VENTANA EMERGENTE MINIMIZAR CANTIDADES
                Ventana_emergente.TopMost = True
                If My.Settings.np = "1" Then
                    Ventana_emergente.Button4.Visible = True
                    Ventana_emergente.Button5.Visible = True
                Else
                    Ventana_emergente.Button4.Visible = False
                    Ventana_emergente.Button5.Visible = False

                End If
                Ventana_emergente.Location = New Drawing.Point(My.Settings.V_E_X, My.Settings.V_E_Y)
                Ventana_emergente.Show()
            End If

            Form1.Show()
            Button19.Select()


        Else
            Select Case My.Settings.idioma
                Case "1"

                    Form1.Msg_temp(5, "Atencion !! Cierre el ticket o aparquelo antes de Salir", "", 2)
                Case "2"

                    Form1.Msg_temp(5, "Attention! Fermer ou ticket de parking avant Exit", "", 2)

                Case "3"

                    Form1.Msg_temp(5, "Warning!! Close the ticket or Park it before Exit", "", 2)
                Case Else

                    Form1.Msg_temp(5, "Atencion !! Cierre el ticket o aparquelo antes de Salir", "", 2)
            End Select

        End If

    End Sub


    Sub solo_sacar_Dat_art(ByVal id As String)
        If id = "" Then
            Exit Sub
        End If
        Dim familia_s, padre_art As String
        With dat_Art_temp

            Dim todo_ok As Boolean = True


            ' The connection is closed if it exists and then reopened, falling back to
            ' Form1.Conexion() if Open throws. Because of that fallback, a Nothing dbCon also ends
            ' in Conexion.
            If Form1.dbCon Is Nothing Then
            Else
                Form1.dbCon.Close()
            End If
            Try
                Form1.dbCon.Open()
            Catch
                Form1.Conexion()
            End Try
            Dim consulta = New MySqlCommand
            Try
                consulta.Connection = Form1.dbCon


            Catch ex As MySqlException
                Try
                    Form1.dbCon.Open()
                Catch
                    Form1.Conexion()
                End Try
            End Try
            consulta.CommandText = "SELECT * FROM `ARTICULOS` WHERE `ID`=@id;"
            consulta.Parameters.AddWithValue("@id", id)
            consulta.CommandType = CommandType.Text
            Dim lector As IDataReader = consulta.ExecuteReader()
            Try
            While lector.Read

                .cod.Text = lector("id")
                .desc.Text = lector("descripcion")


                Try
                    ' Only the exact string "1" checks tari_minutos. If the read fails, padre_art
                    ' keeps its earlier value, and when that is Nothing the box is left unchecked.
                    padre_art = lector("tarificacion_minutos")
                Catch ex As Exception

                End Try
                If padre_art = "1" Then
                    .tari_minutos.Checked = True
                Else
                    .tari_minutos.Checked = False
                End If
                ' Read or conversion errors are swallowed, so the textbox keeps whatever text it
                ' already had.
                Try
                    .min_min.Text = lector("minutos_minimos")
                Catch ex As Exception

                End Try
                Try
                    .min_gratu.Text = lector("minutos_gratis")
                Catch ex As Exception

                End Try

            End While
            Finally
                ' The Finally block closes the reader and the connection even when a field
                ' assignment inside the loop throws.
                lector.Close()
                Form1.dbCon.Close()
            End Try


        End With

        Form1.dbCon.Close()
    End Sub


End Class
