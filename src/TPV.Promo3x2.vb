Imports System.Data.SqlClient
Imports ThoughtWorks.QRCode.Codec
Imports MySql.Data.MySqlClient
Imports PdfSharp
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Management

Imports System.Net.Sockets
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports System.Linq
Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    Public Sub revisar_promo3x2_cod_art_en_lineas(cod_art As String, art As String, cant_Art As String, imp_art As String, GRUPO As String, iva As String, impri_coci As String, dto_linea As String, imp_sin_dto As String, Optional id_tag_serie As String = "0", Optional tag_serie As String = "0", Optional MR As String = "0", Optional DR As String = "0")
        Dim importe_td As String
        Dim MR_td As String
        existia_art_en_lineas = False
        Dim cantidad As String = "0"
        Dim importe As String = "0"
        Dim imp_linea As String = ""
        Dim txt_linea2 As String = ""
        Dim MR_linea As String

        'Muchas veces da error, en el Commandtext porque en el momento que va a comprobar que no existe la tabla se ha terminado de crear en el otro hilo... por eso hay que reintentar, hasta que no genere error...

        Dim ticket As String
        Dim rReader_Comprobador As IDataReader
        ' The table name joins terminal, session and ticket number, so each open ticket has its
        ' own line table. The loop exits only once the reader opens, and there is no retry limit.
        ' Each pass builds a fresh command, so parameters do not pile up.
        Do
            ticket = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
            Dim cmd_Comprobador As New MySqlCommand
            Try
                ' The remote connection is used only when the server is not localhost in any of
                ' these three spellings, op_line is "1" and server2 is filled in. TextBox4 turns
                ' LightCyan to show the remote path and White for the local one.
                If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                    If Form1.dbCon6 IsNot Nothing Then Form1.dbCon6.Close()
                    Form1.dbCon6.Open()
                    cmd_Comprobador.Connection = Form1.dbCon6
                    TextBox4.BackColor = Color.LightCyan
                Else
                    If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                    Form1.dbCon.Open()
                    cmd_Comprobador.Connection = Form1.dbCon
                    TextBox4.BackColor = Color.White
                End If
            Catch
                Form1.Conexion()
            End Try
            cmd_Comprobador.CommandText = "SELECT * FROM `" & ticket & "` WHERE `cod_articulo`=@cod_art;"
            cmd_Comprobador.Parameters.AddWithValue("@cod_art", cod_art)
            cmd_Comprobador.CommandType = CommandType.Text
            Try
                rReader_Comprobador = cmd_Comprobador.ExecuteReader
            Catch
                reintento()
                Continue Do
            End Try
            Exit Do
        Loop
        ' importe_td keeps the id of the last row with a positive amount, which is the paid line.
        ' MR_td keeps the id of the last row whose text starts with "(#)", which is the gift line.
        While rReader_Comprobador.Read
            ' CDbl reads values with the current culture. The "0,00" literals elsewhere assume a
            ' comma decimal separator.
            cantidad = CDbl(cantidad) + CDbl(rReader_Comprobador("cant"))
            importe = CDbl(importe) + CDbl(rReader_Comprobador("importe"))
            If CDbl(rReader_Comprobador("importe")) > "0" Then
                importe_td = rReader_Comprobador("id")
            End If
            If Mid(rReader_Comprobador("articulo"), 1, 3) = "(#)" Then
                MR_td = rReader_Comprobador("id")
            End If
        End While
        rReader_Comprobador.Close()
        rReader_Comprobador = Nothing


        If cantidad <> "0" Then
            'si existe el art. regalo en lineas y tambien en d_temp_Articulo lo aplico y lo añado a lineas, pero sin poner precio.
            Dim cant_regalo As Integer = Int((CDbl(cantidad) + CDbl(cant_Art)) / CDbl(dat_Art_temp.cant_promo3x2.Text)) 'Esta es la cantidad de pagos 3x2 que genera.
            Dim cant_nueva As Double = CDbl(cantidad) + CDbl(cant_Art) - cant_regalo 'Esta ultima es la cantidad que no genera gratis.
            ' The unit price comes from the incoming amount only. If cant_Art is "0", Double
            ' division yields Infinity or NaN instead of throwing an error.
            Dim precio_unitario As Double = CDbl(imp_art) / CDbl(cant_Art)
            ' Math.Round with two decimals rounds half to even by default. For example, 2.125
            ' becomes 2.12, not 2.13.
            imp_linea = Form1.poner_ceros_importes(Math.Round(cant_nueva * precio_unitario, 2))
            ' MR per paid unit times the paid quantity. The Double is stored into a String
            ' variable.
            MR_linea = CDbl(dat_Art_temp.MR.Text) * cant_nueva

            'cambiar en la linea de pago la cantidad=cant_nueva
            'modificar el mr de la de pago= mr * cant_nueva
            Dim cmd_canUpdate As New MySqlCommand
            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                If Form1.dbCon6_2 IsNot Nothing Then Form1.dbCon6_2.Close()
                Form1.dbCon6_2.Open()
                cmd_canUpdate.Connection = Form1.dbCon6_2
                TextBox4.BackColor = Color.LightCyan
            Else
                If Form1.dbCon2 IsNot Nothing Then Form1.dbCon2.Close()
                Form1.dbCon2.Open()
                cmd_canUpdate.Connection = Form1.dbCon2
                TextBox4.BackColor = Color.White
            End If
            cmd_canUpdate.CommandText = "uPDAte " & ticket & " set cant= @cant, importe = @importe,MR =@MR  Where ID = @id"
            cmd_canUpdate.Parameters.AddWithValue("@cant", CStr(cant_nueva))
            cmd_canUpdate.Parameters.AddWithValue("@importe", imp_linea)
            cmd_canUpdate.Parameters.AddWithValue("@MR", MR_linea)
            ' If no row had a positive amount, importe_td is Nothing and an empty id is sent.
            cmd_canUpdate.Parameters.AddWithValue("@id", If(importe_td, ""))

            cmd_canUpdate.CommandType = CommandType.Text
            cmd_canUpdate.ExecuteNonQuery()
            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                Form1.dbCon6_2.Close()
            Else
                Form1.dbCon2.Close()
            End If

            ' Comparing a String that was never assigned to "" is True in VB, so a missing gift
            ' row leads to an insert here when the gift quantity is positive.
            If MR_td = "" Then
                'insertar la linea con el art_regalo
                If cant_regalo > 0 Then añadir_linea_tras_promo3x2(cod_art, "(#)" & art, cant_regalo, "0,00", GRUPO, iva, impri_coci, "0", "0,00", id_tag_serie, tag_serie, CDbl(dat_Art_temp.MR.Text) * cant_regalo, DR)
            Else
                'modificamos el mr y la cantidad asi: cant y MR = cantidad-cant_nueva
                Dim cmd_Update2 As New MySqlCommand
                If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                    If Form1.dbCon6_2 IsNot Nothing Then Form1.dbCon6_2.Close()
                    Form1.dbCon6_2.Open()
                    cmd_Update2.Connection = Form1.dbCon6_2
                    TextBox4.BackColor = Color.LightCyan
                Else
                    If Form1.dbCon2 IsNot Nothing Then Form1.dbCon2.Close()
                    Form1.dbCon2.Open()
                    cmd_Update2.Connection = Form1.dbCon2
                    TextBox4.BackColor = Color.White
                End If
                cmd_Update2.CommandText = "uPDAte " & ticket & " set cant= @cant, importe = '0,00',MR =@MR  Where ID = @id"
                cmd_Update2.Parameters.AddWithValue("@cant", CStr(cant_regalo))
                cmd_Update2.Parameters.AddWithValue("@MR", CStr(CDbl(dat_Art_temp.MR.Text) * cant_regalo))
                cmd_Update2.Parameters.AddWithValue("@id", MR_td)
                cmd_Update2.CommandType = CommandType.Text
                cmd_Update2.ExecuteNonQuery()
                If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                    Form1.dbCon6_2.Close()
                Else
                    Form1.dbCon2.Close()
                End If

            End If

            ' This runs after the database updates, so the refreshed ticket and total.Text include
            ' the new paid and gift lines.
            actualizar_ticket()

            If My.Settings.usar_display = "1" Then
                Dim txt As String = My.Settings.tipo_display_secundario
                Select Case txt
                    Case "0"
                        ' The display gets the item name, an empty second line, the paid-line
                        ' amount and the total that was just refreshed.
                        Form1.escribir_lineas(art, txt_linea2, imp_linea, total.Text)
                    Case "1"
                        ' Display type "1" only switches from the idle panel to the sale panel. No
                        ' text is sent to it.
                        display_Secundario.Panel_reposo.Visible = False
                        display_Secundario.Panel_venta.Visible = True
                        'Aqui pondremos el evento mediante comando que muestre el mensaje.
                End Select

            End If

            existia_art_en_lineas = True

        Else
            'si no existe aplicas el art, lo articulo y luego buscas las lineas producto regalo


            'REINICIO nuevo metodo 26/01/2017
            Dim cant_regalo As Integer = Int(CDbl(cant_Art) / CDbl(dat_Art_temp.cant_promo3x2.Text)) 'Esta es la cantidad de pagos 3x2 que genera.
            Dim cant_nueva As Double = CDbl(cant_Art) - cant_regalo 'Esta ultima es la cantidad que no genera gratis.
            Dim precio_unitario As Double = CDbl(imp_art) / CDbl(cant_Art)
            imp_linea = Form1.poner_ceros_importes(Math.Round(cant_nueva * precio_unitario, 2))
            MR_linea = CDbl(dat_Art_temp.MR.Text) * cant_nueva

            If Form1.dbCon2 IsNot Nothing Then Form1.dbCon2.Close()
            Form1.dbCon2.Open()
            añadir_linea_tras_promo3x2(cod_art, art, cant_nueva, imp_linea, GRUPO, iva, impri_coci, dto_linea, imp_sin_dto, id_tag_serie, tag_serie, CDbl(dat_Art_temp.MR.Text) * cant_nueva, DR)

            ' A gift row is only written when at least one full promotion block is reached.
            If cant_regalo > 0 Then
                'simular la misma cantidad para que le quede gratis y conservar el precio de vale normal
                If MR_td = "" Then

                    'insertar la linea con el art_regalo
                    añadir_linea_tras_promo3x2(cod_art, "(#)" & art, cant_regalo, "0,00", GRUPO, iva, impri_coci, "0", "0,00", id_tag_serie, tag_serie, CDbl(dat_Art_temp.MR.Text) * cant_regalo, DR)
                Else
                    'modificamos el mr y la cantidad asi: cant y MR = cantidad-cant_nueva
                    Dim cmd_Update2 As New MySqlCommand
                    If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                        If Form1.dbCon6_2 IsNot Nothing Then Form1.dbCon6_2.Close()
                        Form1.dbCon6_2.Open()
                        cmd_Update2.Connection = Form1.dbCon6_2
                        TextBox4.BackColor = Color.LightCyan
                    Else
                        If Form1.dbCon2 IsNot Nothing Then Form1.dbCon2.Close()
                        Form1.dbCon2.Open()
                        cmd_Update2.Connection = Form1.dbCon2
                        TextBox4.BackColor = Color.White
                    End If
                    cmd_Update2.CommandText = "uPDAte " & ticket & " set cant= @cant, importe = '0,00',MR =@MR  Where ID = @id"
                    cmd_Update2.Parameters.AddWithValue("@cant", CStr(cant_regalo))
                    cmd_Update2.Parameters.AddWithValue("@MR", CStr(CDbl(dat_Art_temp.MR.Text) * cant_regalo))
                    cmd_Update2.Parameters.AddWithValue("@id", MR_td)
                    cmd_Update2.CommandType = CommandType.Text
                    cmd_Update2.ExecuteNonQuery()
                    If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                        Form1.dbCon6_2.Close()
                    Else
                        Form1.dbCon2.Close()
                    End If

                End If
            End If

            actualizar_ticket()

            existia_art_en_lineas = True
            If My.Settings.usar_display = "1" Then
                Dim txt As String = My.Settings.tipo_display_secundario
                Select Case txt
                    Case "0"
                        Form1.escribir_lineas(art, txt_linea2, imp_linea, total.Text)
                    Case "1"
                        display_Secundario.Panel_reposo.Visible = False
                        display_Secundario.Panel_venta.Visible = True
                        'Aqui pondremos el evento mediante comando que muestre el mensaje.
                End Select


            End If
            existia_art_en_lineas = True
        End If
        ' This closes the connection the lookup used, picked by the same server test as before the
        ' loop.
        If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
            Form1.dbCon6.Close()
        Else
            Form1.dbCon.Close()
        End If
    End Sub

End Class
