' Builds an S3 client for the EU West 1 region, then either uploads to or deletes the object at
' keyName in bucketName. Main and Main2 each register a profile, assign the shared client field
' and then call one worker. The workers read client and the three public fields, so client must be
' set before they run. Each worker catches only S3 errors, and anything else reaches the caller's
' message box.
Imports System
Imports Amazon.S3
Imports Amazon.S3.Model
Imports Amazon.Util


Module UploadObject
    ''' <summary>
    ''' Shared by both workers, and it stays Nothing until Main or Main2 assigns it.
    ''' </summary>
    Dim client As IAmazonS3

    Public bucketName As String = "*** bucket name ***"
    Public keyName As String = "*** key name when object is created ***"
    Public filePath As String = "*** absolute path to a sample file to upload ***"

    ''' <summary>
    ''' The Catch shows any failure in a message, so the user is told nothing was uploaded.
    ''' </summary>
    Public Sub Main()
        Try
            RegistrarPerfil("default", "YOUR_ACCESS_KEY_ID", "YOUR_SECRET_ACCESS_KEY")
            client = New AmazonS3Client(ConfigS3(Amazon.RegionEndpoint.EUWest1))
            WritingAnObject()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Public Sub Main2()
        Try
            RegistrarPerfil("default", "YOUR_ACCESS_KEY_ID", "YOUR_SECRET_ACCESS_KEY")
            client = New AmazonS3Client(ConfigS3(Amazon.RegionEndpoint.EUWest1))
            deleteAnObject2()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Sub WritingAnObject()
        Dim putRequest1 As PutObjectRequest = New PutObjectRequest()
        Try
            putRequest1.BucketName = bucketName
            putRequest1.Key = keyName
            putRequest1.ContentBody = "sample text"

            ' The second request below uses the same key, so the file upload replaces this text
            ' object.
            Dim response1 As PutObjectResponse = client.PutObject(putRequest1)

            Dim putRequest2 As PutObjectRequest = New PutObjectRequest()
            putRequest2.BucketName = bucketName
            putRequest2.Key = keyName
            putRequest2.FilePath = filePath

            ' Takes the last three characters of the key: for "report.pdf" (length 10) Mid starts
            ' at 8 and yields "pdf". The comparison is case-sensitive, so "PDF" falls to
            ' image/jpg, and a key shorter than three characters makes Mid throw an exception that
            ' only Main's Catch handles.
            Dim putFile As String = Mid(keyName, Len(keyName) - 2, 3)

            If putFile = "pdf" Then
                putRequest2.ContentType = "application/pdf"
            Else
                putRequest2.ContentType = "image/jpg"
            End If

            putRequest2.Metadata.Add("x-amz-meta-title", "someTitle")

            Dim response2 As PutObjectResponse = client.PutObject(putRequest2)

        Catch ex As AmazonS3Exception
            MsgBox("Check the provided AWS Credentials.")
        End Try
    End Sub

    Sub deleteAnObject2()
        Try

            Dim deleteObjectRequest As DeleteObjectRequest = New DeleteObjectRequest() With {
       .BucketName = bucketName,
       .Key = keyName
   }

            client.DeleteObject(deleteObjectRequest)

        Catch ex As AmazonS3Exception
            MsgBox("Check the provided AWS Credentials.")
        End Try
    End Sub

End Module
