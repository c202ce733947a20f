''' <summary>
''' The S3 client's settings: the region the code names, and the service address from the setting
''' url_s3 when it is set (path-style, as a local S3 server needs).
''' </summary>
Module S3Destino
    Public Function ConfigS3(region As Amazon.RegionEndpoint) As Amazon.S3.AmazonS3Config
        Dim config As New Amazon.S3.AmazonS3Config With {.RegionEndpoint = region}
        If My.Settings.url_s3 <> "" Then
            config.ServiceURL = My.Settings.url_s3
            config.ForcePathStyle = True
        End If
        Return config
    End Function

    ''' <summary>
    ''' Keeps the access keys under a profile name in the SDK's profile store (the encrypted store
    ''' where Windows has it, else the shared credentials file), as ProfileManager.RegisterProfile
    ''' did, which needs the Windows crypto library.
    ''' </summary>
    Public Sub RegistrarPerfil(nombre As String, clave As String, secreto As String)
        Dim opciones As New Amazon.Runtime.CredentialManagement.CredentialProfileOptions With {.AccessKey = clave, .SecretKey = secreto}
        Call New Amazon.Runtime.CredentialManagement.CredentialProfileStoreChain().RegisterProfile(New Amazon.Runtime.CredentialManagement.CredentialProfile(nombre, opciones))
    End Sub
End Module
