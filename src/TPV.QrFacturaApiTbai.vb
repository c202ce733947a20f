' Builds a TicketBAI QR code image for an invoice and saves it to disk, using a remote service
' over HTTP GET to fill in parts of the QR text. Crear_QR_IMG_FRA_API_TBAI normalises the invoice
' amount to two decimals and assembles an identifier from the company NIF, the issue date and the
' stored previous-invoice signature. It then calls getrequest_24 twice: once with the identifier,
' once with a pipe-separated draft of the QR URL. Both answers go into the final URL for the
' configured tax authority. The identifier is also left in Form1.codqr, and the image is shown in
' ImgQR before it is written to the given path.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports System.Data.Odbc
Imports System.Text
Imports System.IO.Ports
Imports System.IO
Imports System.Drawing.Printing
Imports System.Net
Imports System.Net.Mail
Imports System.Drawing.Imaging
Imports System.Web
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports KNet.FirmaXadesNet
Imports KNet.FirmaXadesNet.Clases
Imports KNet.FirmaXadesNet.Signature
Imports KNet.FirmaXadesNet.Signature.Parameters
Imports KNet.FirmaXadesNet.Utils
Imports Amazon.S3.Model
Imports Amazon.S3
Imports Amazon

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns Nothing when the response reports no positive length or a WebException occurs;
    ''' callers then concatenate it as an empty string. The WebException (no network, an error
    ''' status) is reported through Form1.gestion_de_error, as the other service calls report theirs.
    ''' </summary>
    Public Function getrequest_24(targetURI As Uri) As String
        ' Only WebException is caught; any other exception reaches the caller. A response whose
        ' length is unknown reports -1, so it also yields Nothing even when it has a body.
        Try
            Dim _httpWebRequest As HttpWebRequest = WebRequest.Create(targetURI)
            Using _httpWReponse As HttpWebResponse = _httpWebRequest.GetResponse()

                If _httpWReponse.ContentLength > 0 Then
                    Dim _streamReader As New StreamReader(_httpWebRequest.GetResponse().GetResponseStream())
                    Dim sResponseData As String = _streamReader.ReadToEnd()
                    _streamReader.Close()
                    Return sResponseData
                End If
            End Using
        Catch ex As WebException
            Form1.gestion_de_error("TicketBAI, código del QR: " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Does nothing beyond the amount padding unless the usa_Ticketbai setting is "1".
    ''' </summary>
    Public Sub Crear_QR_IMG_FRA_API_TBAI(ruta As String, seriefactura As String, numfactura As String, importetotalfactura_t As String, fechaexpedicionfactura As String)
        Dim trama_qr As String

        Dim i As String = ""
        Dim longitud As Integer = 0
        Dim import_t As String = importetotalfactura_t
        Dim contador_comas As Integer = 0
        Dim hay_coma As Boolean = False
        Dim import As String = ""

        ' longitud is the character count of the whole-number part, and it bounds how many
        ' characters the loop below scans.
        longitud = Len(Int(import_t))

        import_t = Replace(import_t, ".", ",")

        ' Once a comma is seen, the comma and every later non-blank character in the scanned range
        ' are counted.
        For v = 1 To longitud

            i = Mid(import_t, v, 1)

            If (i = "," Or hay_coma = True) Then
                If (i <> "" And i <> " ") Then
                    contador_comas = contador_comas + 1
                    hay_coma = True
                    import = import & i
                End If
            End If

        Next

        ' The count sets the padding: 2 (a comma and one digit) appends one "0", 1 (a bare comma)
        ' appends "00", and 0 appends ",00".
        If contador_comas = 2 Then
            import_t = import_t & "0"
        End If

        If contador_comas = 1 Then
            import_t = import_t & "00"
        End If

        If contador_comas = 0 Then
            import_t = import_t & ",00"
        End If


        If My.Settings.usa_Ticketbai = "1" Then
            Dim codificador As New ThoughtWorks.QRCode.Codec.QRCodeEncoder
            codificador.QRCodeEncodeMode = ThoughtWorks.QRCode.Codec.QRCodeEncoder.ENCODE_MODE.BYTE
            codificador.QRCodeScale = Integer.Parse(3)
            codificador.QRCodeErrorCorrect = ThoughtWorks.QRCode.Codec.QRCodeEncoder.ERROR_CORRECTION.M

            'TBAI-XXXXXYYYYMMDDXXXXXXXXXXXXXXX-XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX-Z
            '--------------------NIF --------FECHA--------------- Alfa numerico secuencial ---------Firma 100 caracteres------- Codigo

            Dim cmpidped As String
            Dim fec As DateTime
            Dim fec1 As String
            ' The string is converted to a date implicitly, so parsing follows the current
            ' culture.
            fec = fechaexpedicionfactura

            fec1 = Format(fec, "dd/MM/yy")

            Dim fec2 As String

            ' Removing the slashes leaves the date as six digits in ddMMyy order.
            fec2 = fec1.Replace("/", "")

            codificador.QRCodeVersion = 0
            Dim firma As String
            'CUIDADO QUE CADA TPV SE FACTURA
            firma = Mid(Form1.ant_firma_fact_ant_tbai, 1, 13)
            Dim nif As String = EMPRESA.nif.Text
            ' The identifier ends with a dash, so the service's answer in qr is appended straight
            ' after it.
            cmpidped = "TBAI-" & nif & "-" & fec2 & "-" & firma & "-"


            Dim req As String, qr As String
            Dim query As String = "action_post=CR8&trama=" + cmpidped
            Dim url As String = "https://www.tpv-gestion.example/gestion/existe.php"
            Dim postByteArray() As Byte = Encoding.UTF8.GetBytes(query)


            ' The query is not URL-encoded, so the identifier's characters reach the server as
            ' written.
            qr = getrequest_24(New Uri(url + "?" + query))

            Dim imp As String
            imp = import_t
            imp = Replace(imp, ",", ".")

            ' Form1.codqr receives the identifier without the service's suffix.
            Form1.codqr = cmpidped
            Dim foral As String

            foral = My.Settings.hacienda_foral
            ' A hacienda_foral value other than "1", "2" or "3" leaves trama_qr unassigned, and
            ' encoding it later fails into the message box.
            Select Case foral

                Case "1"
                    trama_qr = "https://batuz.eus/QRTBAI/?id=" + cmpidped + qr + "|s=" + seriefactura + "|nf=" + numfactura + "|i=" + imp
                Case "2"
                    trama_qr = "https://tbai.egoitza.gipuzkoa.eus/qr/?id=" + cmpidped + qr + "|s=" + seriefactura + "|nf=" + numfactura + "|i=" + imp
                Case "3"
                    trama_qr = "https://ticketbai.araba.eus/tbai/qrtbai/?id=" + cmpidped + qr + "|s=" + seriefactura + "|nf=" + numfactura + "|i=" + imp
            End Select


            ' The pipe-separated draft is sent only to obtain the value that becomes the cr
            ' parameter; it is never encoded into the image.
            query = "action_post=CR8&trama=" + trama_qr
            Dim postByteArray2() As Byte = Encoding.UTF8.GetBytes(query)


            req = getrequest_24(New Uri(url + "?" + query))

            foral = My.Settings.hacienda_foral
            Select Case foral

                Case "1"
                    trama_qr = "https://batuz.eus/QRTBAI/?id=" + cmpidped + qr + "&s=" + seriefactura + "&nf=" + numfactura + "&i=" + imp + "&cr=" + req
                Case "2"
                    trama_qr = "https://tbai.egoitza.gipuzkoa.eus/qr/?id=" + cmpidped + qr + "&s=" + seriefactura + "&nf=" + numfactura + "&i=" + imp + "&cr=" + req
                Case "3"
                    trama_qr = "https://ticketbai.araba.eus/tbai/qrtbai/?id=" + cmpidped + qr + "&s=" + seriefactura + "&nf=" + numfactura + "&i=" + imp + "&cr=" + req
            End Select

            Try
                ' The old image is disposed only after the PictureBox holds the new one, so the
                ' control never points at a disposed image.
                Dim anterior As System.Drawing.Image = ImgQR.Image
                ImgQR.Image = codificador.Encode(trama_qr)
                If anterior IsNot Nothing Then anterior.Dispose()
                ImgQR.Image.Save(ruta)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        End If
    End Sub

End Class
