' Stand-in for the S3 storage service: a small HTTP server on 127.0.0.1 that keeps objects in a
' folder, one sub-folder per bucket, and answers PUT, GET, HEAD and DELETE of objects as the S3
' client sends them with path-style addresses (http://127.0.0.1:port/bucket/key). The program
' reaches it through the setting url_s3. Signatures are not checked.
Imports System.Net

Public Class ServidorS3
    Private ReadOnly oyente As New HttpListener()
    Public ReadOnly Carpeta As String

    Public Sub New(url As String, carpeta As String)
        Me.Carpeta = carpeta
        IO.Directory.CreateDirectory(carpeta)
        oyente.Prefixes.Add(url)
    End Sub

    Public Sub Iniciar()
        oyente.Start()
        Dim hilo As New Threading.Thread(AddressOf Atender) With {.IsBackground = True}
        hilo.Start()
    End Sub

    ''' <summary>The file that holds an object, from the path /bucket/key.</summary>
    Public Function Archivo(cubo As String, clave As String) As String
        Return IO.Path.Combine(Carpeta, cubo, Uri.EscapeDataString(clave))
    End Function

    Private Sub Atender()
        While oyente.IsListening
            Dim ctx As HttpListenerContext
            Try
                ctx = oyente.GetContext()
            Catch
                Exit Sub
            End Try
            Try
                Responder(ctx)
            Catch ex As Exception
                ctx.Response.StatusCode = 500
            End Try
            ctx.Response.Close()
        End While
    End Sub

    Private Sub Responder(ctx As HttpListenerContext)
        Dim partes = ctx.Request.Url.AbsolutePath.TrimStart("/"c).Split({"/"c}, 2)
        Dim cubo = Uri.UnescapeDataString(partes(0))
        Dim clave = If(partes.Length > 1, Uri.UnescapeDataString(partes(1)), "")
        Dim res = ctx.Response
        If clave = "" Then
            ' Bucket-level requests (create, exists): the bucket is its folder.
            IO.Directory.CreateDirectory(IO.Path.Combine(Carpeta, cubo))
            res.StatusCode = 200
            Exit Sub
        End If
        Dim ruta = Archivo(cubo, clave)
        Select Case ctx.Request.HttpMethod
            Case "PUT"
                Dim cuerpo As Byte()
                Using ms As New IO.MemoryStream()
                    ctx.Request.InputStream.CopyTo(ms)
                    cuerpo = ms.ToArray()
                End Using
                Dim sha = If(ctx.Request.Headers("x-amz-content-sha256"), "")
                If sha.StartsWith("STREAMING-") OrElse If(ctx.Request.Headers("Content-Encoding"), "").Contains("aws-chunked") Then cuerpo = Desfragmentar(cuerpo)
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(ruta))
                IO.File.WriteAllBytes(ruta, cuerpo)
                Dim meta As New List(Of String) From {"Content-Type" & vbTab & If(ctx.Request.ContentType, "application/octet-stream")}
                For Each k As String In ctx.Request.Headers.AllKeys
                    If k.ToLowerInvariant().StartsWith("x-amz-meta-") Then meta.Add(k.ToLowerInvariant() & vbTab & ctx.Request.Headers(k))
                Next
                IO.File.WriteAllLines(ruta & ".meta", meta)
                res.AddHeader("ETag", """" & Md5(cuerpo) & """")
                res.StatusCode = 200
            Case "GET", "HEAD"
                If Not IO.File.Exists(ruta) Then
                    Dim err = System.Text.Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""UTF-8""?><Error><Code>NoSuchKey</Code><Message>The specified key does not exist.</Message><Key>" & System.Security.SecurityElement.Escape(clave) & "</Key></Error>")
                    res.StatusCode = 404
                    res.ContentType = "application/xml"
                    If ctx.Request.HttpMethod = "GET" Then res.OutputStream.Write(err, 0, err.Length)
                    Exit Sub
                End If
                Dim cuerpo = IO.File.ReadAllBytes(ruta)
                If IO.File.Exists(ruta & ".meta") Then
                    For Each linea In IO.File.ReadAllLines(ruta & ".meta")
                        Dim p = linea.Split(vbTab(0))
                        If p(0) = "Content-Type" Then res.ContentType = p(1) Else res.AddHeader(p(0), p(1))
                    Next
                End If
                res.AddHeader("ETag", """" & Md5(cuerpo) & """")
                res.AddHeader("Last-Modified", IO.File.GetLastWriteTimeUtc(ruta).ToString("R"))
                res.ContentLength64 = cuerpo.Length
                If ctx.Request.HttpMethod = "GET" Then res.OutputStream.Write(cuerpo, 0, cuerpo.Length)
            Case "DELETE"
                If IO.File.Exists(ruta) Then IO.File.Delete(ruta)
                If IO.File.Exists(ruta & ".meta") Then IO.File.Delete(ruta & ".meta")
                res.StatusCode = 204
            Case Else
                res.StatusCode = 405
        End Select
    End Sub

    ''' <summary>Takes the data out of an aws-chunked body: "size[;ext]\r\ndata\r\n" … "0…".</summary>
    Private Shared Function Desfragmentar(cuerpo As Byte()) As Byte()
        Dim salida As New IO.MemoryStream()
        Dim i = 0
        While i < cuerpo.Length
            Dim fin = i
            While fin + 1 < cuerpo.Length AndAlso Not (cuerpo(fin) = 13 AndAlso cuerpo(fin + 1) = 10)
                fin += 1
            End While
            Dim cabecera = System.Text.Encoding.ASCII.GetString(cuerpo, i, fin - i).Split(";"c)(0).Trim()
            Dim tam = Convert.ToInt32(cabecera, 16)
            If tam = 0 Then Exit While
            salida.Write(cuerpo, fin + 2, tam)
            i = fin + 2 + tam + 2
        End While
        Return salida.ToArray()
    End Function

    Private Shared Function Md5(datos As Byte()) As String
        Using m = System.Security.Cryptography.MD5.Create()
            Return BitConverter.ToString(m.ComputeHash(datos)).Replace("-", "").ToLowerInvariant()
        End Using
    End Function
End Class
