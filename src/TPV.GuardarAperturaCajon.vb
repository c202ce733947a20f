' Records each cash-drawer opening as a row holding the local, terminal, seller id and name, date
' and time, written over the shared Form1.dbCon connection. Afterwards it either shows entrdat
' with a seller-identification prompt in the configured language, or, when ide_cama holds "1",
' fills the seller fields from Form1's current user. In that second case it may also open the
' barcode reader dialog.
Imports System.Math
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    Public Sub guardar_APERTURA_DE_CAJON()
        Dim str As String
        Dim cmd1 As New MySqlCommand
        Dim ahora As DateTime = Now
        Dim apertura_de_cajones As String = Format(ahora.Date, "yyyy/MM/dd")
        Dim hor As String = ahora.Hour.ToString
        Dim min As String = ahora.Minute.ToString
        Dim sec As String = ahora.Second.ToString
        ' Pads each part to two digits, so 9:5:7 becomes "09:05:07".
        If Len(hor) = 1 Then hor = "0" + hor
        If Len(min) = 1 Then min = "0" + min
        If Len(sec) = 1 Then sec = "0" + sec
        Dim hora_apertur As String = hor + ":" + min + ":" + sec


        ' Closes the connection first so that Open does not fail on an already open one. If dbCon
        ' is Nothing or Open throws, Form1.Conexion is called instead.
        If Form1.dbCon Is Nothing = False Then Form1.dbCon.Close()
        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try
        str = "INSERT INTO APERTURA_DE_CAJON (local,TPV,id_vendedor,vendedor,fecha,hora) values( @local,@tpv,@id_vendedor,@vendedor,@fecha,@hora )"
        cmd1 = New MySqlCommand
        cmd1.CommandText = str
        cmd1.CommandType = CommandType.Text
        cmd1.Parameters.AddWithValue("@local", Nlocal.Text)
        cmd1.Parameters.AddWithValue("@tpv", Ntpv.Text)
        cmd1.Parameters.AddWithValue("@id_vendedor", codcam.Text)
        cmd1.Parameters.AddWithValue("@vendedor", Nvend.Text)
        cmd1.Parameters.AddWithValue("@fecha", apertura_de_cajones)
        cmd1.Parameters.AddWithValue("@hora", hora_apertur)
        ' The connection is read here, after any call to Conexion, so the insert uses whatever
        ' dbCon holds at this point.
        cmd1.Connection = Form1.dbCon
        cmd1.ExecuteNonQuery()
        Form1.dbCon.Close()

        ' Any value other than "1" asks for a seller identification again. The prompt uses Spanish
        ' when the language setting is unknown.
        If ide_cama.Text <> "1" Then
            Select Case My.Settings.idioma

                Case "1"
                    entrdat.Label1.Text() = "IDENTIFICACION DE VENDEDOR - Pase la Tarjeta o teclee su numero"
                Case "2"
                    entrdat.Label1.Text() = "Vendor ID - glisser la carte ou clé de votre numéro"
                Case "3"
                    entrdat.Label1.Text() = "Vendor ID - swipe the card or key in your number"
                Case Else
                    entrdat.Label1.Text() = "IDENTIFICACION DE VENDEDOR - Pase la Tarjeta o teclee su numero"

            End Select

            entrdat.entdatos(nt, Me, 1)
        Else
            codcam.Text = Form1.ID_Usuario
            ' Every case assigns the same values, so the language setting has no effect here.
            Select Case My.Settings.idioma

                Case "1"
                    Nvend.Text() = Form1.N_usuario
                    N_usuario = Form1.N_usuario
                Case "2"
                    Nvend.Text() = Form1.N_usuario
                    N_usuario = Form1.N_usuario
                Case "3"
                    Nvend.Text() = Form1.N_usuario
                    N_usuario = Form1.N_usuario
                Case Else
                    Nvend.Text() = Form1.N_usuario
                    N_usuario = Form1.N_usuario
            End Select
            ' The barcode reader opens modally only when cod_bar_s is "1". Its text box gets focus
            ' first.
            If cod_bar_s.Text = "1" Then
                LECT_COD_BARRAS.TextBox1.Focus()
                LECT_COD_BARRAS.ShowDialog()
            End If
        End If


    End Sub

End Class
