' Downloads one S3 object, named by the module's bucketName and keyName, to the folder
' c:\infoLANMETO\img_temp\. Main must run first because it creates the shared client for the EU
' West 1 region, and then it calls BAJAR, which streams the object straight to disk.
' ReadObjectData uses the same client but loads the whole object into memory with
' StreamToByteArray. It returns the object's text and writes the same bytes to the same path. Main
' catches only AmazonS3Exception, so other errors reach the caller.
Imports Amazon
Imports Amazon.Runtime
Imports Amazon.S3
Imports Amazon.S3.Model
Imports Amazon.Util
Imports System
Imports System.IO
Module GetObject
    ''' <summary>
    ''' Only Main assigns this, so ReadObjectData and BAJAR need Main to have run first.
    ''' </summary>
    Dim client As IAmazonS3
    Public bucketName As String = "*** bucket name ***"
    Public keyName As String = "*** key name when object is created ***"
    Public filePath As String = "*** absolute path to a sample file to upload ***"
    Public N_NAME As String
    Function Main() As String
        Try
            RegistrarPerfil("default", "YOUR_ACCESS_KEY_ID", "YOUR_SECRET_ACCESS_KEY")
            client = New AmazonS3Client(ConfigS3(Amazon.RegionEndpoint.EUWest1))
            BAJAR()
        Catch amazonS3Exception As AmazonS3Exception
            Dim exc As AmazonS3Exception = amazonS3Exception

        End Try


    End Function
    Function ReadObjectData() As String
        Dim result As String = ""
        Dim request As GetObjectRequest = New GetObjectRequest()
        request.BucketName = bucketName
        request.Key = keyName
        Dim byteArray As Byte()
        Using response As GetObjectResponse = client.GetObject(request)
            Dim responseStream As Stream = response.ResponseStream
            ' The body is copied into an array so that it can be read twice, once as text and
            ' once, after the response is disposed, written to disk.
            byteArray = StreamToByteArray(responseStream)
            Using reader As StreamReader = New StreamReader(New MemoryStream(byteArray))
                Dim title As String = response.Metadata("x-amz-meta-title")
                result = reader.ReadToEnd()
            End Using
        End Using
        Dim stream1 As New MemoryStream(byteArray)
        Dim Nombre_archivo As String = "c:\infoLANMETO\img_temp\"
        ' Plain concatenation depends on the folder ending in a backslash, and FileMode.Create
        ' replaces any existing file with that name.
        Dim saveFileDialog1 As New FileStream(Nombre_archivo & N_NAME, FileMode.Create, FileAccess.Write)
        stream1.WriteTo(saveFileDialog1)
        saveFileDialog1.Close()
        stream1.Close()
        Return result
    End Function
    ''' <summary>
    ''' N_NAME must hold the file name before this runs; the object is saved under
    ''' c:\infoLANMETO\img_temp\.
    ''' </summary>
    Sub BAJAR()

        Dim request As New GetObjectRequest()
        request.BucketName = bucketName
        request.Key = keyName
        Using response As GetObjectResponse = client.GetObject(request)
            Dim Nombre_archivo As String = "c:\infoLANMETO\img_temp\"
            ' If N_NAME is a rooted path, Path.Combine returns N_NAME unchanged and the folder is
            ' ignored.
            Dim responseFilename As String = Path.Combine(Nombre_archivo, N_NAME)
            response.WriteResponseStreamToFile(responseFilename)
        End Using

    End Sub


    Public Function StreamToByteArray(inputStream As Stream) As Byte()

        ' VB array bounds are inclusive, so this buffer holds 16384 bytes.
        Dim buffer As Byte() = New Byte(16383) {}
        Dim bytesRead As Integer

        Using ms As New MemoryStream()
            Do
                ' Read returns 0 at end of stream. A 40000-byte stream that fills each read gives
                ' 16384, 16384, 7232, then 0, and the last zero-length Write adds nothing.
                bytesRead = inputStream.Read(buffer, 0, buffer.Length)
                ms.Write(buffer, 0, bytesRead)
            Loop While bytesRead > 0
            Return ms.ToArray()
        End Using
    End Function


End Module
