Module NSDK
    Private fimuser2 As String
    Private bio As Boolean
    Private objNBioBSP As NBioBSPCOMLib.NBioBSP
    Private objNSearch As NBioBSPCOMLib.INSearch
    Private objDevice As NBioBSPCOMLib.IDevice
    Private objExtraction As NBioBSPCOMLib.IExtraction
    Private objMatching As NBioBSPCOMLib.IMatching
    Private objFPDAta As NBioBSPCOMLib.IFPData


    ''' <summary>
    ''' Must run before any other function here, since every SDK object used below is created in
    ''' this one. Enumerate fills the device list before any Open call.
    ''' </summary>
    Function NSDK_Ini$()
        objNBioBSP = New NBioBSPCOMLib.NBioBSP
        'this is first INSearch Object
        objNSearch = objNBioBSP.NSearch
        'this is first Device Object
        objDevice = objNBioBSP.Device
        'this is first Extraction Object
        objExtraction = objNBioBSP.Extraction
        'this is first Matching Object
        objMatching = objNBioBSP.Matching
        'this is first FPData Object
        objFPDAta = objNBioBSP.FPData
        objDevice.Enumerate()
    End Function

    Sub NSDK_Fin()
        ' After this, every other function fails until NSDK_Ini runs again.
        objDevice = Nothing
        objExtraction = Nothing
        objMatching = Nothing
        objFPDAta = Nothing
        objNSearch = Nothing
        objNBioBSP = Nothing
    End Sub

    ''' <summary>
    ''' Returns 0 on success, 1 when the search engine reports a nonzero error code.
    ''' </summary>
    Function NSDK_LoadDB(szFileName As String) As Byte
        'It loads DB stored in a file into the work area memory.

        NSDK_LoadDB = 0

        objNSearch.LoadDBFromFile(szFileName)
        If objNSearch.ErrorCode <> 0 Then NSDK_LoadDB = 1
    End Function

    ''' <summary>
    ''' Returns 0 on success, 1 when the search engine reports a nonzero error code.
    ''' </summary>
    Function NSDK_SaveDB(szFileName As String) As Byte
        'Save DB stored in the work area memory to a file

        NSDK_SaveDB = 0

        objNSearch.SaveDBToFile(szFileName)
        If objNSearch.ErrorCode <> 0 Then NSDK_SaveDB = 1

    End Function

    ''' <summary>
    ''' Returns 0 when added, 1 when the engine rejects it, 2 when the print already matches a
    ''' stored user. Passing inicio "1" suppresses the duplicate message.
    ''' </summary>
    Public Function NSDK_AddFIR(sUserFIR As String, iUserID As Integer, Optional inicio As String = "0") As Byte

        Try

            'Add a fingerprint data, which has the template type, into the work area.
            NSDK_AddFIR = 0
            Dim lId As Long
            lId = iUserID

            Dim userlocal As String
            ' Identify at security level 5 first, so the same fingerprint is never stored under
            ' two IDs.
            userlocal = NDSK_IdentifyUser(sUserFIR, 5)
            If userlocal = "" Then
                objNSearch.AddFIR(sUserFIR, lId)

                If objNSearch.ErrorCode <> 0 Then
                    MsgBox(objNSearch.ErrorDescription & " [" & objNSearch.ErrorCode & "]")
                    NSDK_AddFIR = 1
                End If
            Else
                NSDK_AddFIR = 2
                If inicio <> "1" Then
                    MsgBox("Error: Huella ya registrada!!")
                End If
            End If
        Catch ex As Exception
            MsgBox("Error NSDK_AddFIR " & ex.ToString)
        End Try

    End Function

    Function NSDK_DelUser(iUserID As Integer) As Byte
        'Delete the specified record.

        NSDK_DelUser = 0

        objNSearch.RemoveUser(iUserID)
        If objNSearch.ErrorCode <> 0 Then NSDK_DelUser = 1
    End Function

    Function NSDK_DelAll() As Byte
        'Delete all the records.

        NSDK_DelAll = 0
        objNSearch.ClearDB()
        If objNSearch.ErrorCode <> 0 Then NSDK_DelAll = 1
    End Function

    ''' <summary>
    ''' Counts the records held in the work area memory, not in the file.
    ''' </summary>
    Function NSDK_GetNumDB() As Integer
        NSDK_GetNumDB = objNSearch.GetDataCountFromDB
    End Function

    Function NSDK_GetStatusHamster() As String
        NSDK_GetStatusHamster = objDevice.ErrorDescription & " [" & objDevice.ErrorCode & "]"

    End Function

    Public Function NDSK_IdentifyUser(sUserFIR As String, iSecurity As String) As String
        'identify user with the template
        'Matching Security Level is created based on the value of iSecurity
        NDSK_IdentifyUser = ""


        ' Once NDSK_BioMaxFP2NSearchFP has succeeded, its converted template replaces the argument
        ' on every later call.
        If bio = True Then
            sUserFIR = fimuser2
        End If

        ' An empty template, no match or an engine error all return "".
        If sUserFIR <> "" Then
            objNSearch.IdentifyUser(sUserFIR, iSecurity)
            If objNSearch.ErrorCode <> 0 Then
            Else
                NDSK_IdentifyUser = objNSearch.UserID
            End If
        End If
    End Function
    ''' <summary>
    ''' sUserFP is hex text, two characters per byte: 800 chars give 400 bytes, 808 give 404.
    ''' Returns 0 on success, 1 for any other length, 2 when Import fails. The result reaches
    ''' callers only through fimuser2 and bio.
    ''' </summary>
    Function NDSK_BioMaxFP2NSearchFP(sUserFP As String, sUserFIR As String) As Byte
        'Convert a specified fingerprint (Please see NBioBSP SDK) to a encoded fingerprint (Please see Nsearch SDK)
        '800Bytes (ISO/ANSI data) : Template Type 5 (TEMPLATE_TYPE_ISO_FMR_ONE_FINGER)
        '808Bytes (ISO/ANSI data) : Template Type 7 (TEMPLATE_TYPE_ISO_FMR_TWO_FINGER)

        Dim iTmp As Integer
        Dim abtInputData() As Byte
        Dim TmpExpData As System.Object

        Dim bIsChange As Boolean
        Dim iFingers As Long
        Dim idtype As Long
        Dim iTot As Long

        NDSK_BioMaxFP2NSearchFP = 0

        Select Case Len(sUserFP)
            Case 800
                'ISO_FIR data
                idtype = 5
            Case 808
                'ISO_FIR data
                idtype = 7
            Case Else
                NDSK_BioMaxFP2NSearchFP = 1
        End Select

        If NDSK_BioMaxFP2NSearchFP = 0 Then
            ReDim abtInputData((Len(sUserFP) / 2) - 1)
            For iTmp = 0 To (Len(sUserFP) / 2) - 1
                ' Mid is 1-based, so byte i comes from characters 2i+1 and 2i+2. For example, "1F"
                ' gives 31.
                abtInputData(iTmp) = CByte(Val("&H" & Mid(sUserFP, (iTmp * 2) + 1, 2)))
            Next iTmp

            TmpExpData = abtInputData

            ' Byte count passed to Import, 400 or 404.
            iTot = abtInputData.GetUpperBound(0) + 1
            bIsChange = True
            iFingers = 0

            objFPDAta.Import(bIsChange, iFingers, 2, idtype, iTot, TmpExpData, System.Reflection.Missing.Value)

            If objFPDAta.ErrorCode <> 0 Then
                MsgBox("Import Function Failed ! - " & objFPDAta.ErrorDescription & " [" & objFPDAta.ErrorCode & "]")
                NDSK_BioMaxFP2NSearchFP = 2
            Else
                sUserFIR = objFPDAta.TextEncodeFIR
                fimuser2 = sUserFIR
                bio = True
            End If
        End If
    End Function
    Function NSDK_GetUserFIR() As String
        'get Enrolled fingerprint data as template type.
        NSDK_GetUserFIR = ""
        ' The device is closed before the result is checked, so it is released whether or not
        ' enrolment succeeded.
        objDevice.Open(255)

        objExtraction.Enroll(DBNull.Value, System.Reflection.Missing.Value)
        objDevice.Close(255)
        ' On failure the error is shown and "" is returned.
        If objExtraction.ErrorCode <> 0 Then
            MsgBox(objExtraction.ErrorDescription & " [" & objExtraction.ErrorCode & "]")
        Else
            NSDK_GetUserFIR = objExtraction.TextEncodeFIR
        End If

    End Function
    Function NDSK_GetHuella() As String
        'get Captured fingerprint data as template type.
        NDSK_GetHuella = ""
        objDevice.Open(255)
        objExtraction.Capture(1)
        objDevice.Close(255)

        If objExtraction.ErrorCode <> 0 Then
            MsgBox(objExtraction.ErrorDescription & " [" & objExtraction.ErrorCode & "]")
        Else
            NDSK_GetHuella = objExtraction.TextEncodeFIR
        End If

    End Function

    Function NDSK_GetHuellaHV(ByVal vMinutiae1, ByVal vMinutiae2) As Byte
        'get Enrolled finger minutia (index 0 and 1)



        Dim stringFIR As String
        Dim intRetCode As Long
        Dim finger As String
        Dim lngFingerNOA As Long
        Dim vMinutiaePoint As Object

        ' Returns 0 when enrolment succeeds, 1 when it fails.
        NDSK_GetHuellaHV = 0

        objDevice.Open(255)

        objExtraction.Enroll(DBNull.Value, Reflection.Missing.Value)
        objDevice.Close(255)


        If objExtraction.ErrorCode = 0 Then

            stringFIR = objExtraction.TextEncodeFIR

            objFPDAta.Export(stringFIR, 7)

            ' Minutiae are read only when the exported data holds at least one finger.
            If objFPDAta.TotalFingerCount > 0 Then
                finger = objFPDAta(0)
                vMinutiae1 = objFPDAta.FPData(CInt(finger), 0)
                vMinutiae2 = objFPDAta.FPData(CInt(finger), 1)

            End If
        Else
            NDSK_GetHuellaHV = 1
        End If
    End Function

End Module
