' Stand-in for the NBioBSP fingerprint reader and its COM library (NBioBSPCOMLib.NBioBSP), which
' this machine does not have. The device is a plain object: the finger "on the reader" is whatever
' text Lector.DedoPuesto holds (Nothing = no finger, the capture fails as the device would on a
' timeout). The search engine keeps the enrolled templates in memory, by user id, and can save and
' load them to a text file. The interfaces are the project's own wrapper (src/NBioBSPCOMLib).
Namespace Global.NBioBSPCOMLib

    Public Interface IMatching
    End Interface

    Public Class NBioBSP
        Public ReadOnly Property Device As IDevice = New Lector()
        Public ReadOnly Property Extraction As IExtraction = New Extraccion(CType(Device, Lector))
        Public ReadOnly Property NSearch As INSearch = New Busqueda()
        Public ReadOnly Property Matching As IMatching = Nothing
        Public ReadOnly Property FPData As IFPData = New DatosHuella()
    End Class

    Public Class Lector
        Implements IDevice
        ''' <summary>The finger on the reader (its template text), or Nothing.</summary>
        Public Shared Property DedoPuesto As String
        Friend Abierto As Boolean
        Public ReadOnly Property ErrorCode As Integer Implements IDevice.ErrorCode
        Public ReadOnly Property ErrorDescription As String Implements IDevice.ErrorDescription
            Get
                Return If(ErrorCode = 0, "Ok", "Device error")
            End Get
        End Property
        Public Sub Open(nDeviceID As Integer) Implements IDevice.Open
            Abierto = True
        End Sub
        Public Sub Close(nDeviceID As Integer) Implements IDevice.Close
            Abierto = False
        End Sub
        Public Sub Enumerate() Implements IDevice.Enumerate
        End Sub
    End Class

    Public Class Extraccion
        Implements IExtraction
        Private ReadOnly lector As Lector
        Private codigo As Integer
        Private fir As String = ""
        Public Sub New(l As Lector)
            lector = l
        End Sub
        Public ReadOnly Property ErrorCode As Integer Implements IExtraction.ErrorCode
            Get
                Return codigo
            End Get
        End Property
        Public ReadOnly Property ErrorDescription As String Implements IExtraction.ErrorDescription
            Get
                Return If(codigo = 0, "Ok", "Capture timeout")
            End Get
        End Property
        Public ReadOnly Property TextEncodeFIR As String Implements IExtraction.TextEncodeFIR
            Get
                Return fir
            End Get
        End Property
        Private Sub Leer()
            If Not lector.Abierto OrElse String.IsNullOrEmpty(Lector.DedoPuesto) Then
                codigo = 516 : fir = ""
            Else
                codigo = 0
                fir = Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(Lector.DedoPuesto))
            End If
        End Sub
        Public Sub Capture(nPurpose As Integer) Implements IExtraction.Capture
            Leer()
        End Sub
        Public Sub Enroll(payload As Object, storedFIR As Object) Implements IExtraction.Enroll
            Leer()
        End Sub
    End Class

    Public Class Busqueda
        Implements INSearch
        Private ReadOnly huellas As New Dictionary(Of Integer, String)
        Private codigo As Integer
        Private usuario As Integer
        Public ReadOnly Property ErrorCode As Integer Implements INSearch.ErrorCode
            Get
                Return codigo
            End Get
        End Property
        Public ReadOnly Property ErrorDescription As String Implements INSearch.ErrorDescription
            Get
                Return If(codigo = 0, "Ok", "NSearch error")
            End Get
        End Property
        Public ReadOnly Property GetDataCountFromDB As Integer Implements INSearch.GetDataCountFromDB
            Get
                Return huellas.Count
            End Get
        End Property
        Public ReadOnly Property UserID As Integer Implements INSearch.UserID
            Get
                Return usuario
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Object Implements INSearch.Item
            Get
                Return huellas.Values(index)
            End Get
        End Property
        Public Sub AddFIR(FIR As Object, nUserID As Integer) Implements INSearch.AddFIR
            If huellas.ContainsKey(nUserID) Then codigo = 1 : Exit Sub
            huellas(nUserID) = CStr(FIR) : codigo = 0
        End Sub
        Public Sub RemoveUser(nUserID As Integer) Implements INSearch.RemoveUser
            codigo = If(huellas.Remove(nUserID), 0, 1)
        End Sub
        Public Sub IdentifyUser(storedFIR As Object, nSecuLevel As Integer) Implements INSearch.IdentifyUser
            Dim hallado = huellas.Where(Function(h) h.Value = CStr(storedFIR)).Select(Function(h) h.Key).ToList()
            If hallado.Count = 0 Then codigo = 1 : usuario = 0 Else codigo = 0 : usuario = hallado(0)
        End Sub
        Public Sub ClearDB() Implements INSearch.ClearDB
            huellas.Clear() : codigo = 0
        End Sub
        Public Sub SaveDBToFile(bszFilePath As String) Implements INSearch.SaveDBToFile
            IO.File.WriteAllLines(bszFilePath, huellas.Select(Function(h) h.Key & vbTab & h.Value))
            codigo = 0
        End Sub
        Public Sub LoadDBFromFile(bszFilePath As String) Implements INSearch.LoadDBFromFile
            If Not IO.File.Exists(bszFilePath) Then codigo = 1 : Exit Sub
            huellas.Clear()
            For Each linea In IO.File.ReadAllLines(bszFilePath)
                Dim p = linea.Split(vbTab(0))
                If p.Length = 2 Then huellas(CInt(p(0))) = p(1)
            Next
            codigo = 0
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return huellas.Values.GetEnumerator()
        End Function
    End Class

    ''' <summary>Converts a template between the raw ISO bytes and the text form.</summary>
    Public Class DatosHuella
        Implements IFPData
        Private codigo As Integer
        Private fir As String = ""
        Private datos As Byte() = {}
        Public ReadOnly Property ErrorCode As Integer Implements IFPData.ErrorCode
            Get
                Return codigo
            End Get
        End Property
        Public ReadOnly Property ErrorDescription As String Implements IFPData.ErrorDescription
            Get
                Return If(codigo = 0, "Ok", "FPData error")
            End Get
        End Property
        Public ReadOnly Property TotalFingerCount As Integer Implements IFPData.TotalFingerCount
            Get
                Return If(datos.Length > 0, 1, 0)
            End Get
        End Property
        Default Public ReadOnly Property FingerID(nIndex As Integer) As Integer Implements IFPData.FingerID
            Get
                Return 1
            End Get
        End Property
        Public ReadOnly Property FPData(nFingerID As Integer, nSampleNum As Integer) As Object Implements IFPData.FPData
            Get
                Return datos
            End Get
        End Property
        Public ReadOnly Property TextEncodeFIR As String Implements IFPData.TextEncodeFIR
            Get
                Return fir
            End Get
        End Property
        Public Sub Export(storedFIR As Object, nDesFPDataType As Integer) Implements IFPData.Export
            Try
                datos = Convert.FromBase64String(CStr(storedFIR)) : codigo = 0
            Catch
                datos = {} : codigo = 1
            End Try
        End Sub
        Public Sub Import(bInitialize As Integer, nFingerID As Integer, nPurpose As Integer, nSrcFPDataType As Integer, nFPDataSize As Integer, FPData1 As Object, FPData2 As Object) Implements IFPData.Import
            datos = CType(FPData1, Byte())
            fir = Convert.ToBase64String(datos) : codigo = 0
        End Sub
    End Class
End Namespace
