' Holds one invoice's series, number and registration status, exposing the integer series and
' number as text through two properties.
Imports System.Xml
Public Class registro_tbai
    ''' <summary>
    ''' XmlSerializer places this element in the given schema namespace.
    ''' </summary>
    <Xml.Serialization.XmlElementAttribute(Namespace:="https://www.batuz.eus/fitxategiak/batuz/LROE/esquemas/LROE_PF_140_1_1_Ingresos_ConfacturaConSG_AltaRespuesta_V1_0_2.xsd")>
    Public registro As String
    Public SerieFactura As Integer
    Public NumFactura As Integer

    Public EstadoRegistro As String
    Public CodigoErrorRegistro As String
    Public DescripcionErrorRegistroES As String
    Property laseriefactura As String
        Get
            Return SerieFactura
        End Get
        Set(ByVal value As String)
            ' Implicit conversion: "12" stores 12, while non-numeric text such as "A" throws
            ' InvalidCastException.
            SerieFactura = value
        End Set
    End Property
    Property elnumerofactura As String
        Get
            ' Returns the integer as text, so 7 reads back as "7".
            Return NumFactura
        End Get
        Set(ByVal value As String)
            NumFactura = value
        End Set
    End Property
End Class
