''' <summary>
''' Drives the cash drawer through a port pair: SendData and ReadData write a register number to
''' &amp;H2E, then move the value through &amp;H2F.
''' </summary>
Public Class com_apertura_Cajon
    'Enter configuration mode
    ' CmdConfig
    '
    Private Sub CmdConfig_Click()
        Call Enter_Config()              'Enter config mode
        Call SelectLD7()                 'Select LD7 function
        Call MutilpinSelGPIO()           'Set Mutil-pin function to GPIO
        Call End_Config()
    End Sub
    '
    ' CmdEndConfig_Click
    '
    Private Sub CmdEndConfig_Click()
        Call Enter_Config()              'Enter config mode
        Call SelectLD7()                 'Select LD7 function
        Call MutilpinSelDefault()        'Set Mutil-pin to default function
        Call DefineInOut()               'Set IO type
        Call PowerOnData()               'Set data
        ' These reads follow the writes above, so the stored defaults hold the values just set.
        Call ReadMutilSel()              'Read Mutil-pin select data, write data to default
        Call ReadGPIOSet()               'Read GPIO set data, for saving the set type default
        Call ReadGPIOData()              'Read GPIO data, for saving the data type default
        Call End_Config()
    End Sub
    '
    ' CmdOPen_TestA_Click
    '
    Public Sub CmdOPen_TestA_Click()
        Dim LD7 As Integer
        Dim OldData As Integer

        ' Each step has its own Try, so a failing step is logged and the later steps still run,
        ' including leaving config mode at the end.
        Try
            Call Enter_Config()               'Enter config mode
        Catch ex As Exception
            Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: A 1- " + ex.ToString)
        End Try
        Try
            Call MutilpinSelGPIO()            'Set Mutil-pin function to GPIO
        Catch ex As Exception
            Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: A 2- " + ex.ToString)
        End Try
        Try
            Call SelectLD7()                  'Select LD7 function
        Catch ex As Exception
            Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: A 3- " + ex.ToString)
        End Try
        Try
            Call DefineInOut()                'Set IO type
        Catch ex As Exception
            Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: A 4- " + ex.ToString)
        End Try
        Try
            ' 241 is &HF1, the register DefineInOut just wrote. If this read fails, LD7 stays 0
            ' and the pulse is built from 0.
            LD7 = ReadData(241)               'Read in LD7 data
        Catch ex As Exception
            Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: A 5- " + ex.ToString)
        End Try
        Try
            OldData = LD7                     'Save old data
        Catch ex As Exception
            Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: A 6- " + ex.ToString)
        End Try
        Try
            ' Toggles bit 0 only, e.g. &HFC becomes &HFD. LD7 comes from a Byte and the Xor keeps
            ' it in 0 to 255, so passing it to SendData's Byte parameter cannot overflow.
            LD7 = LD7 Xor &H1                 'Create the output data
        Catch ex As Exception
            Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: A 7- " + ex.ToString)
        End Try

        Try
            Call SendData(241, LD7)           'Send data to LD7
        Catch ex As Exception
            Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: A 8- " + ex.ToString)
        End Try
        ' Writing the saved value straight back turns the change into a pulse that lasts only as
        ' long as the delays inside these two SendData calls.
        Try
            Call SendData(241, OldData)       'Send back old data to the LD7
        Catch ex As Exception
            Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: A 9- " + ex.ToString)
        End Try

        Try
            Call BackToDefault()              'Set to default status for doing someTimes
        Catch ex As Exception
            Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: A 10- " + ex.ToString)
        End Try
        Try
            Call End_Config()
        Catch ex As Exception
            Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: A 11- " + ex.ToString)
        End Try
    End Sub
    '
    ' CmdOPen_TestB_Click
    '
    Public Sub CmdOPen_TestB_Click()
        Dim LD7 As Integer
        Dim OldData As Integer

        Try
            Call Enter_Config()                  'Enter config mode
        Catch ex As Exception
            Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: B 1- " + ex.ToString)
        End Try
        Try
            Call SelectLD7()                     'Select LD7 function
        Catch ex As Exception
            Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: B 2- " + ex.ToString)
        End Try
        Try
            Call MutilpinSelGPIO()               'Set Mutil-pin function to GPIO
        Catch ex As Exception
            Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: B 3- " + ex.ToString)
        End Try
        Try
            Call DefineInOut()                   'Set IO type
        Catch ex As Exception
            Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: B 4- " + ex.ToString)
        End Try
        Try
            LD7 = ReadData(241)                  'Read in LD7 data
        Catch ex As Exception
            Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: B 5- " + ex.ToString)
        End Try
        Try
            OldData = LD7                        'Save the old data
        Catch ex As Exception
            Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: B 6- " + ex.ToString)
        End Try
        Try
            ' Toggles bit 1 instead of bit 0, e.g. &HFC becomes &HFE; the other steps match test
            ' A.
            LD7 = LD7 Xor &H2                    'Create the output data
        Catch ex As Exception
            Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: B 7- " + ex.ToString)
        End Try

        Try
            Call SendData(241, LD7)              'Send data to LD7
        Catch ex As Exception
            Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: B 8- " + ex.ToString)
        End Try
        Try
            Call SendData(241, OldData)          'Send back to old data to the LD7
        Catch ex As Exception
            Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: B 9- " + ex.ToString)
        End Try

        Try
            Call BackToDefault()                 'Set to default,for doing some times
        Catch ex As Exception
            Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: B 10- " + ex.ToString)
        End Try
        Try
            Call End_Config()
        Catch ex As Exception
            Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: B 11- " + ex.ToString)
        End Try
    End Sub
    '
    ' Enter_Config
    '
    Private Sub Enter_Config()
        ' The key &H87 goes to the index port twice, each time followed by a pause. End_Config
        ' leaves this mode by writing &HAA to the same port.
        Call Out(&H2E, &H87)
        Call Sleep(10)
        Call Out(&H2E, &H87)
        Call Sleep(10)
    End Sub
    '
    ' Select LD7 function
    '
    Private Sub SelectLD7()
        Call SendData(&H7, &H7)
    End Sub
    '
    ' MutilpinSelGPIO
    '
    Private Sub MutilpinSelGPIO()
        Call SendData(&H2A, &HFC)
    End Sub
    '
    ' MutilpinSelDefault
    '
    Private Sub MutilpinSelDefault()
        Call SendData(&H2A, &H2E)
    End Sub
    '
    ' Set I/O type
    '
    Private Sub DefineInOut()
        ' The read values are discarded. The data register &HF1 is written before the set register
        ' &HF0, and this order is kept.
        Call ReadData(&HF0)
        Call ReadData(&HF1)
        Call SendData(&HF1, &HFF)
        Call ReadData(&HF1)
        Call SendData(&HF0, &HFC)
    End Sub
    '
    ' End_Config
    '
    Private Sub End_Config()
        Call Out(&H2E, &HAA)
    End Sub
    '
    '
    '
    Private Sub Initialization()
        Call Enter_Config()                 'Enter config mode
        Call SelectLD7()                    'Select LD7 function
        Call MutilpinSelGPIO()              'Set Mutil-pin function to GPIO
        Call DefineInOut()                  'Set IO type
        Call End_Config()
    End Sub
    '
    ' BackToDefault
    '
    Private Sub BackToDefault()
        ' Enters and leaves config mode by itself, so it can run outside another sequence.
        Call Enter_Config()                 'Enter config mode
        Call SelectLD7()                    'Select LD7 function
        Call MutilpinSelDefault()           'Set Mutil-pin function to default
        Call PowerOnSet()
        Call End_Config()
    End Sub
    '
    ' Form_Load
    '
    Private Sub Form_Load()
        IsFirst = True
    End Sub
    '
    ' Read_Multi_sel
    '
    Private Sub ReadMutilSel()
        MutilSelectDefault = ReadData(&H2A)
    End Sub
    '
    ' ReadGPIOSet
    '
    Private Sub ReadGPIOSet()
        GPIOSetRegDefault = ReadData(&HF0)
    End Sub
    '
    ' ReadGPIOData
    '
    Private Sub ReadGPIOData()
        GPIOSetDataDefault = ReadData(&HF1)
    End Sub

    ''' <summary>
    ''' Values written when restoring. PowerOnData instead clears &amp;HF1 to 0.
    ''' </summary>
    Private Sub PowerOnSet()
        Call SendData(&HF0, &HFF)
        Call SendData(&HF1, &HCF)
    End Sub
    '
    '
    '
    Private Sub PowerOnData()
        Call SendData(&HF1, 0)
    End Sub
    '
    ' SendData
    '
    Private Sub SendData(ByVal Addr As Byte, ByVal SendVal As Byte)
        ' The register number goes out before the value, with a pause after each port write.
        Call Out(&H2E, Addr)
        Call Sleep(10)
        Call Out(&H2F, SendVal)
        Call Sleep(10)
    End Sub
    '
    ' ReadData
    '
    Private Function ReadData(ByVal Addr As Byte) As Byte
        Call Out(&H2E, Addr)
        Call Sleep(10)
        ' The value is read from &H2F only after the register number has been written to &H2E. The
        ' pause after it spaces the read from the next port access.
        ReadData = Inp(&H2F)
        Call Sleep(10)
    End Function
End Class
