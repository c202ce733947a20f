' Holds the state of a designer-generated Windows Forms form: three text box and button controls
' bound with WithEvents, then form-level Boolean, String and Integer fields with no initial
' values. No methods are declared, so each field keeps its type's default (False, Nothing or 0)
' until some code assigns it. Public fields can be read and set from outside the form, while those
' declared with Dim are private to it.
Imports MySql.Data.MySqlClient
Imports DirectShowLib
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports System.Drawing.Printing
Imports MySql.Data
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports FirmaXadesNet
Imports FirmaXadesNet.Crypto
Imports FirmaXadesNet.Signature.Parameters
Imports FirmaXadesNet.Upgraders
Imports FirmaXadesNet.Utils
Imports System.Security.Cryptography.Xml
Imports System.Threading
Imports ThoughtWorks.QRCode.Codec

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class listclie
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets a method with a Handles clause naming these controls receive their events,
    ''' and assigning a new control to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents n_cod_PAISEXPEDICION As System.Windows.Forms.TextBox
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents municipio2 As System.Windows.Forms.TextBox

    Public CARGADO As Boolean
    Public nom_pdf_dni As String
    Public RUT_pdf_dni As String
    Dim en_proceso As Boolean
    Public cambios_realizados As Boolean
    'INTERNO
    'CONTADOR DOCUMENTOS SUBIR
    Public n_doc() As String
    ''' <summary>
    ''' n_doc above has no bounds, so it is Nothing until assigned or resized with ReDim, and
    ''' reading an element before then throws a NullReferenceException.
    ''' </summary>
    Public num_doc As Integer
    'CONTROL CAMBIOS DOCUMENTOS:
    Dim id_A_modificar As String
    ''' <summary>
    ''' These strings start as Nothing; VB's = operator treats Nothing as equal to "", but calling a
    ''' String method on one throws until it is assigned.
    ''' </summary>
    Dim desc_a_modificar As String
    Dim DNI_A_MODIFICAR As String
    Dim USO_PUNTOS_A_MODIFICAR As String
    Dim RELACION_A_MODIFICAR As String

    Dim a_insertar As String
    Public nom_hoja_alta_s3 As String
    Dim ddd_recib_1 As String
    Dim temp_ddd_rec_1 As String
    Dim ddd_recib_2 As String
    Dim temp_ddd_rec_2 As String
    Dim XT As Integer
    Dim A_VER As String
    Dim a_eli As String
    Dim DESC_A_VER As String
    Dim solicitud_Calendario As String
    Dim ti_doc_data As String
    Public Huella_FIR As String
    Dim fase_1 As Boolean
    Dim NUEVA_HUELLA_FIR As String
    'VARIABLES A VERIFICAR
    Dim importado_dni As Boolean
    ''' <summary>
    ''' Every flag from here down starts False, and any outside code can change it.
    ''' </summary>
    Public O_NOM As Boolean
    Public O_APP As Boolean
    Public O_APP2 As Boolean
    Public O_TIPO_DOC As Boolean
    Public O_N_DOC As Boolean
    Public O_LOCA As Boolean
    Public O_DIREC As Boolean
    Public o_sexo As Boolean
    Public O_F_PAGO As Boolean
    Public O_DESC_BAN As Boolean
    Public O_IBAN As Boolean
    Public DAT_PAG As Boolean

    Public O_ENTIDAD As Boolean
    Public O_OFICINA As Boolean
    Public O_DC As Boolean
    Public O_N_CUENTA As Boolean
    Public O_N_TARJ_CRED As Boolean
    Public O_MES_TC As Boolean
    Public O_ANO_TC As Boolean
    Public O_CSC As Boolean
    Public O_TITU_TC As Boolean
    Public O_PW As Boolean
    Public O_TARJ As Boolean
    Public O_f_nac As Boolean
    Dim tipo As String
    Dim TIPO_DOC_L As String
    Dim pais_exp As String
    Dim n_serie As String
    Dim ELdni As String
    Dim f_nac As String
    Dim sex As String
    Dim f_cad As String
    Dim nacionalidad As String
    Dim apell_1 As String
    Dim apell_2 As String
    Dim nombredn As String
    Dim todo_nom_app As String
    Dim m_ca As String
    Dim d_ca As String
    Dim m_na As String
    Dim d_na As String

    Dim LISTO As String
    Dim o_pais_iso As String
    Dim o_pais_exp As String
    ''' <summary>
    ''' These Integer fields start at 0.
    ''' </summary>
    Dim a_act As Integer
    Dim a_na As Integer
    Dim a_ca As Integer
    Dim LEN_DATA As Integer
End Class
