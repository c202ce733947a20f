Imports System.Runtime.InteropServices
Module apertura_cajon

#Region " Constants "

    ' ONLY GPIO0~9 has Multi-Select function 
    Const GPIO10 = &H1
    ''' <summary>
    ''' Each mask is the byte complement of its bit (&amp;HFF - &amp;H01 = &amp;HFE), so ANDing a
    ''' port value with it clears only that bit and keeps the other seven.
    ''' </summary>
    Const GPIO10MASK = &HFE
    Const GPIO11 = &H2
    Const GPIO12 = &H4
    Const GPIO12MASK = &HFB
    Const GPIO13 = &H8
    Const GPIO14 = &H10
    Const GPIO15 = &H20
    Const GPIO16 = &H40
    Const GPIO17 = &H80

    ''' <summary>
    ''' All eight bits are set.
    ''' </summary>
    Public Const GPIOAllIn = &HFF

    ' Cash Drawer #1 Out 
    Public Const Cash1Out = &H1
    ' Cash Drawer #2 Out 
    Public Const Cash2Out = &H2
    ' Cash Drawer #1 In 
    Public Const Cash1In = &H4
    ' Cash Drawer #2 In
    Public Const Cash2In = &H8
    ' GPIO I/O set mode. GPIO12~13 is "In", GPIO14~17 is "Out" 
    Public Const GPIOInOutSetReg = &HF0
    ' Function selector, GPIO0~9 has part of Multi-Select in each i/o. GPIO10~17 only channel 
    Public Const GPIOFuncSelAddress = &H2A
    ' All GPIO0~9 are channel mode in default.
    Public Const GPIOFuncSelSetDefault = &H7C
    ' GPIO I/O register, this GPIO 12~17's i/o setting and data buffer register 
    Public Const GPIOInOutDataReg = &HF1
    ''' <summary>
    ''' &amp;HFE is &amp;HFF with the Cash1Out bit (&amp;H1) cleared; AND with it to drop that
    ''' output and keep the other bits.
    ''' </summary>
    Public Const Cash1OutMASK = &HFE
    Public Const Cash2OutMASK = &HFD

#End Region

#Region " Variables "

    Public MutilSelectDefault As Integer
    Public GPIOSetRegDefault As Integer
    Public GPIOSetDataDefault As Integer
    Public IsCashA As Boolean
    Public Counter As Long

    Public TotalDelay As Integer
    Public IsFirst As Boolean

#End Region

#Region " Functions "

    ''' <summary>
    ''' inpout32.dll is loaded on the first call, so if it is missing the call fails with
    ''' DllNotFoundException.
    ''' </summary>
    Declare Function Inp Lib "inpout32.dll" Alias _
    "Inp32" (ByVal PortAddress As Integer) As Integer
    Declare Sub Out Lib "inpout32.dll" Alias _
    "Out32" (ByVal PortAddress As Integer, ByVal Value As Integer)
    Declare Sub Sleep Lib "kernel32" _
    (ByVal dwMilliseconds As Integer)

#End Region

End Module
