' Declares COM interop interfaces for a fingerprint SDK's device, extraction, fingerprint-data and
' search objects, so managed code can call the existing COM components directly. The CLR binds
' each interface by its GUID. Fingerprint records and samples cross the boundary as Object
' parameters marked UnmanagedType.Struct, which marshal as VARIANTs. All four interfaces put
' ErrorCode at dispatch ID 1 and ErrorDescription at dispatch ID 2. Because no InterfaceType
' attribute is given, the interfaces are treated as dual, so member order and signatures must
' match the COM type's vtable.
Imports LANMETO
Namespace Global.NBioBSPCOMLib
''' <summary>
''' The GUID must be the COM interface's IID, because casting a COM object to this interface calls
''' QueryInterface with it. A wrong value makes the cast fail with InvalidCastException.
''' </summary>
<System.Runtime.InteropServices.ComImportAttribute()> _
<System.Runtime.InteropServices.GuidAttribute("5CE7E823-C269-415A-9F05-7593540AB065")> _
Public Interface IDevice

    ' Properties
    <System.Runtime.InteropServices.DispIdAttribute(1)> _
    ReadOnly Property ErrorCode() As Integer
    ''' <summary>
    ''' The BStr attribute makes the marshaler turn the returned BSTR into a managed String and free
    ''' the native copy.
    ''' </summary>
    <System.Runtime.InteropServices.DispIdAttribute(2)> _
    ReadOnly Property ErrorDescription() As <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> String

    ' Methods
    <System.Runtime.InteropServices.DispIdAttribute(23)> _
    Sub Open(ByVal nDeviceID As Integer)
    ''' <summary>
    ''' Takes a device ID as Open does, so a caller would pass the same ID to both.
    ''' </summary>
    <System.Runtime.InteropServices.DispIdAttribute(24)> _
    Sub Close(ByVal nDeviceID As Integer)
    ''' <summary>
    ''' Takes no arguments and returns nothing, so any effect can only be seen through other
    ''' members.
    ''' </summary>
    <System.Runtime.InteropServices.DispIdAttribute(25)> _
    Sub Enumerate()

End Interface

<System.Runtime.InteropServices.ComImportAttribute()> _
<System.Runtime.InteropServices.GuidAttribute("FB907640-E03F-4B58-AA0C-2699F3F64445")> _
Public Interface IExtraction

    ' Properties
    <System.Runtime.InteropServices.DispIdAttribute(1)> _
    ReadOnly Property ErrorCode() As Integer
    ''' <summary>
    ''' The same error pair as IDevice, at the same dispatch IDs.
    ''' </summary>
    <System.Runtime.InteropServices.DispIdAttribute(2)> _
    ReadOnly Property ErrorDescription() As <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> String
    ''' <summary>
    ''' Read-only string, marshaled from a BSTR like ErrorDescription.
    ''' </summary>
    <System.Runtime.InteropServices.DispIdAttribute(3)> _
    ReadOnly Property TextEncodeFIR() As <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> String

    ' Methods
    <System.Runtime.InteropServices.DispIdAttribute(22)> _
    Sub Capture(<System.Runtime.InteropServices.InAttribute()> <System.Runtime.InteropServices.OptionalAttribute()> ByVal nPurpose As Integer)
    ''' <summary>
    ''' Both arguments marshal as VARIANTs. If a caller omits the optional storedFIR, the interop
    ''' layer sends a missing-parameter VARIANT rather than Nothing.
    ''' </summary>
    <System.Runtime.InteropServices.DispIdAttribute(23)> _
    Sub Enroll(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)> ByVal payload As Object, _
               <System.Runtime.InteropServices.InAttribute()> <System.Runtime.InteropServices.OptionalAttribute()> <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)> ByVal storedFIR As Object)

End Interface

<System.Runtime.InteropServices.ComImportAttribute()> _
<System.Runtime.InteropServices.GuidAttribute("580CD79B-5BAF-487A-BE70-C1CFE1EA2ECC")> _
Public Interface IFPData

    ' Properties
    <System.Runtime.InteropServices.DispIdAttribute(1)> _
    ReadOnly Property ErrorCode() As Integer
    <System.Runtime.InteropServices.DispIdAttribute(2)> _
    ReadOnly Property ErrorDescription() As <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> String
    <System.Runtime.InteropServices.DispIdAttribute(3)> _
    ReadOnly Property TotalFingerCount() As Integer
    ''' <summary>
    ''' Declared Default, so a VB caller can write data(i) instead of data.FingerID(i).
    ''' </summary>
    <System.Runtime.InteropServices.DispIdAttribute(4)> _
    Default ReadOnly Property FingerID(ByVal nIndex As Integer) As Integer
    ''' <summary>
    ''' A parameterized property indexed by finger ID and sample number. Each call returns a VARIANT
    ''' converted to Object, so callers must cast the result.
    ''' </summary>
    <System.Runtime.InteropServices.DispIdAttribute(7)> _
    ReadOnly Property FPData(ByVal nFingerID As Integer, ByVal nSampleNum As Integer) As <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)> Object
    <System.Runtime.InteropServices.DispIdAttribute(8)> _
    ReadOnly Property TextEncodeFIR() As <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> String

    ' Methods
    <System.Runtime.InteropServices.DispIdAttribute(11)> _
    Sub Export(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)> ByVal storedFIR As Object, ByVal nDesFPDataType As Integer)
    ''' <summary>
    ''' Seven positional arguments; their order must match the COM signature exactly. Only FPData2
    ''' is optional.
    ''' </summary>
    <System.Runtime.InteropServices.DispIdAttribute(12)> _
    Sub Import(ByVal bInitialize As Integer, ByVal nFingerID As Integer, ByVal nPurpose As Integer, ByVal nSrcFPDataType As Integer, ByVal nFPDataSize As Integer, _
               <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)> ByVal FPData1 As Object, <System.Runtime.InteropServices.InAttribute()> <System.Runtime.InteropServices.OptionalAttribute()> <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)> ByVal FPData2 As Object)
End Interface

''' <summary>
''' Inheriting IEnumerable lets For Each run over this object: the runtime maps GetEnumerator to the
''' COM _NewEnum member and wraps the returned enumerator.
''' </summary>
<System.Runtime.InteropServices.ComImportAttribute()> _
<System.Runtime.InteropServices.GuidAttribute("78141587-F586-4541-BC01-D6F7D7224A88")> _
Public Interface INSearch
    Inherits System.Collections.IEnumerable

    ' Properties
    <System.Runtime.InteropServices.DispIdAttribute(0)> _
    Default ReadOnly Property Item(ByVal index As Integer) As <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)> Object
    ''' <summary>
    ''' Dispatch ID 0 on Item marks it as the COM default value member, matching its VB Default
    ''' keyword.
    ''' </summary>
    <System.Runtime.InteropServices.DispIdAttribute(1)> _
    ReadOnly Property ErrorCode() As Integer
    <System.Runtime.InteropServices.DispIdAttribute(2)> _
    ReadOnly Property ErrorDescription() As <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> String
    ''' <summary>
    ''' Declared as a read-only property rather than a method, so it is read without parentheses or
    ''' arguments.
    ''' </summary>
    <System.Runtime.InteropServices.DispIdAttribute(4)> _
    ReadOnly Property GetDataCountFromDB() As Integer
    <System.Runtime.InteropServices.DispIdAttribute(6)> _
    ReadOnly Property UserID() As Integer

    ' Methods
    <System.Runtime.InteropServices.DispIdAttribute(8)> _
    Sub AddFIR(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)> ByVal FIR As Object, _
               ByVal nUserID As Integer)
    ''' <summary>
    ''' Takes the same integer ID that AddFIR receives as nUserID.
    ''' </summary>
    <System.Runtime.InteropServices.DispIdAttribute(10)> _
    Sub RemoveUser(ByVal nUserID As Integer)
    ''' <summary>
    ''' Takes the record as a VARIANT plus an integer level, and returns nothing directly.
    ''' </summary>
    <System.Runtime.InteropServices.DispIdAttribute(12)> _
    Sub IdentifyUser(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)> ByVal storedFIR As Object, _
                     ByVal nSecuLevel As Integer)
    <System.Runtime.InteropServices.DispIdAttribute(13)> _
    Sub ClearDB()
    ''' <summary>
    ''' The path is marshaled as a BSTR. SaveDBToFile and LoadDBFromFile share this string form.
    ''' </summary>
    <System.Runtime.InteropServices.DispIdAttribute(14)> _
    Sub SaveDBToFile(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal bszFilePath As String)
    <System.Runtime.InteropServices.DispIdAttribute(15)> _
    Sub LoadDBFromFile(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal bszFilePath As String)
End Interface

End Namespace
