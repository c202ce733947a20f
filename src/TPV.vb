' Declares the state of the TPV form: the controls, public fields that other code reads and writes
' between steps, and Win32 declarations for opening a device or file by name. Being a Partial
' class, these fields are shared with every other part of TPV, so a value set by one method stays
' visible to the rest while the form instance lives. The kernel32 functions, the access constants
' and the handle fields work together. CreateFile returns a raw handle, which has to be released
' later with CloseHandle.
Imports System.IO
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Imports System.Threading
Imports System.Media
Imports System.Drawing.Imaging
Imports Newtonsoft.Json
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TPV
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets handlers in other parts of the class bind through Handles clauses,
    ''' and assigning a new control to one of these fields moves those handlers to it.
    ''' </summary>
    Friend WithEvents boton_cc As System.Windows.Forms.Button
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents img_cliente As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Button68 As System.Windows.Forms.Button
    Friend WithEvents Button69 As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Button70 As System.Windows.Forms.Button
    Friend WithEvents dat_gen_cliente As System.Windows.Forms.Panel
    Friend WithEvents Button46 As System.Windows.Forms.Button
    Friend WithEvents Button71 As System.Windows.Forms.Button
    Friend WithEvents dat_contac_cliente As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents direc_Cli As System.Windows.Forms.Label
    Friend WithEvents email_cli As System.Windows.Forms.Label
    Friend WithEvents municipio_cli As System.Windows.Forms.Label
    Friend WithEvents telefono_cli As System.Windows.Forms.Label
    Friend WithEvents cod_explo As System.Windows.Forms.Label
    Friend WithEvents cod_ident As System.Windows.Forms.Label
    Friend WithEvents t_t6 As System.Windows.Forms.TextBox
    Friend WithEvents pre_exce As System.Windows.Forms.TextBox
    Friend WithEvents cod_vete As System.Windows.Forms.TextBox
    Friend WithEvents Provincia As System.Windows.Forms.Label
    Friend WithEvents vend_nombre As System.Windows.Forms.TextBox
    Friend WithEvents v_poblacion As System.Windows.Forms.TextBox
    Friend WithEvents v_direccion As System.Windows.Forms.TextBox
    Friend WithEvents vend_apellidos As System.Windows.Forms.TextBox
    Friend WithEvents Button76 As System.Windows.Forms.Button
    Friend WithEvents Button75 As System.Windows.Forms.Button
    Friend WithEvents Button72 As System.Windows.Forms.Button
    Friend WithEvents Button73 As System.Windows.Forms.Button
    Friend WithEvents Button74 As System.Windows.Forms.Button
    Friend WithEvents Marca As System.Windows.Forms.Label
    Friend WithEvents hay_art_coci_2 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ped_n As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents formapago2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel_subfamilia As System.Windows.Forms.Panel
    Friend WithEvents subfam1 As System.Windows.Forms.Button
    Friend WithEvents n_fami As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents id_fam_ss As System.Windows.Forms.Label
    Friend WithEvents tot_base_imponible As System.Windows.Forms.Button
    Friend WithEvents npda As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents totrtc As System.Windows.Forms.TextBox
    Friend WithEvents ImgQR As System.Windows.Forms.PictureBox
    Friend WithEvents TBAI As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents S1 As Button
    Friend WithEvents s2 As Button
    Friend WithEvents s3 As Button
    Friend WithEvents s4 As Button
    Friend WithEvents Panel12 As Panel
    ''' <summary>
    ''' These three are Public rather than Friend, so code outside this assembly that holds a TPV
    ''' reference can also read or change them.
    ''' </summary>
    Public WithEvents prov_cli As Label
    Public WithEvents dni_cli As Label
    Public WithEvents Label40 As Label

    ''' <summary>
    ''' These are Strings rather than numbers, so text is kept in whatever format it was given, and
    ''' any parsing or formatting happens where the values are set or read.
    ''' </summary>
    Public baseimponible As String
    Public tipoimpositivo As String
    Public cuotaimpuesto As String
    Public fechaexpedicionfactura As String
    Public horaexpedicionfactura As String
    Public arch As String
    Public seriefactura As String
    Public numfactura As String
    Public importetotalfactura As String
    Public destinatario_nif As String
    Public destinatario_apellidosnombrerazonsocial As String


    'IS THIS A S.A.T. APARCADO?
    Public de_apar As Boolean
    ''' <summary>
    ''' Dim at class level makes the field Private, so only TPV code can reach it.
    ''' </summary>
    Dim id_TPV_ant As String

    Public SERIE_F_ID As String

    ''' <summary>
    ''' Six numbered triples of Doubles declared side by side, so code that handles one index has to
    ''' be kept in step with the other five. Double arithmetic is binary, so amounts like 0.1 are
    ''' not exact and sums can show tiny remainders until rounded.
    ''' </summary>
    Public ps_iva_1 As Double
    Public t_iva_1 As Double
    Public cuot_iva_1 As Double
    Public ps_iva_2 As Double
    Public t_iva_2 As Double
    Public cuot_iva_2 As Double
    Public ps_iva_3 As Double
    Public t_iva_3 As Double
    Public cuot_iva_3 As Double
    Public ps_iva_4 As Double
    Public t_iva_4 As Double
    Public cuot_iva_4 As Double
    Public ps_iva_5 As Double
    Public t_iva_5 As Double
    Public cuot_iva_5 As Double
    Public ps_iva_6 As Double
    Public t_iva_6 As Double
    Public cuot_iva_6 As Double
    ''' <summary>
    ''' Also a Double, so a sum built from the triples above carries their rounding as well.
    ''' </summary>
    Public total_bases_imponibles As Double


    Dim tiene_receta As Boolean
    Dim el_ant_ticket As String
    Public desc_Ar_seleccion As String
    Dim pres_excep As Boolean

    Public descuento_aplicado As Boolean
    Public LECTURA_BALANZA As String

    Dim id_ing As String
    Dim cant_ing As String
    Dim mr_Art_lot As String
    Dim dr_Art_lot As String

    ''' <summary>
    ''' These balances are Private, unlike most of the fields here, so only TPV code can read or
    ''' change them.
    ''' </summary>
    Dim saldo_normal_venta As Double
    Dim saldo_regalo_venta As Double

    Public control_borrar_VOC As String
    Public realizar_Arqueo_con_tickers As Boolean

    ''' <summary>
    ''' This field is passed ByRef as lpSecurityAttributes, so CreateFile receives a pointer to this
    ''' field rather than a copy.
    ''' </summary>
    Private SA As SECURITY_ATTRIBUTES


    ''' <summary>
    ''' GENERIC_WRITE asks for write access. OPEN_EXISTING makes CreateFile fail instead of creating
    ''' anything when the name does not exist. FILE_SHARE_WRITE lets other handles write to the same
    ''' target at the same time.
    ''' </summary>
    Public Const GENERIC_WRITE As Integer = &H40000000
    Public Const OPEN_EXISTING As Integer = 3
    Public Const FILE_SHARE_WRITE As Integer = 2


    ''' <summary>
    ''' The alias CreateFileA binds to the ANSI entry point, so lpFileName is marshalled as ANSI
    ''' text. The handle comes back as an Integer. On failure Win32 returns INVALID_HANDLE_VALUE,
    ''' which reads as -1 here.
    ''' </summary>
    Declare Function CreateFile Lib "kernel32" Alias "CreateFileA" (ByVal lpFileName As String, ByVal dwDesiredAccess As Integer, ByVal dwShareMode As Integer, ByRef lpSecurityAttributes As SECURITY_ATTRIBUTES, ByVal dwCreationDisposition As Integer, ByVal dwFlagsAndAttributes As Integer, ByVal hTemplateFile As Integer) As Integer

    ''' <summary>
    ''' Releases a handle obtained from CreateFile. It returns nonzero on success and zero on
    ''' failure.
    ''' </summary>
    Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Integer


    ''' <summary>
    ''' A FileStream can be built over a SafeFileHandle, and this field is kept next to the Safe
    ''' field below for that pairing.
    ''' </summary>
    Dim outFile As System.IO.FileStream
    Dim hay_nuevo_saldo_regalo As Boolean

    Public titulo_c As String
    Public concepto_c As String
    Public importe_c As String
    Public cantidad_c As String
    Public a_aquien_c As String
    Public importe_n_saldo_c As String

    Public tarifa_puntual As String
    Dim Safe As Microsoft.Win32.SafeHandles.SafeFileHandle

    ''' <summary>
    ''' This port name is a String, so it can be handed to CreateFile as lpFileName without
    ''' conversion.
    ''' </summary>
    Public LPTPORT As String

    ''' <summary>
    ''' The handle is kept in two forms: an Integer, matching what the CreateFile declaration
    ''' returns, and an IntPtr, the form SafeFileHandle takes.
    ''' </summary>
    Public hPort As Integer
    Public hPortP As IntPtr
    Public existia_art_en_lineas As Boolean
    Public retval As Integer
    Public AppPath As String


    Dim id_fam As String
    Dim N_numero_ticket_impr As String
    Dim importe_ticket_impr As String
    Dim descripcion_ticket_impr As String
    ''' <summary>
    ''' Dim without As declares an Object, so when Option Strict is Off, member calls on img are
    ''' resolved at run time.
    ''' </summary>
    Dim img
    Public seleccion As String

    ''' <summary>
    ''' The stream is class-level, so it outlives any single method that fills it.
    ''' </summary>
    Dim ms As MemoryStream

    Dim excepcion As Boolean


    ''' <summary>
    ''' activo, encargado and gestion are Strings, so any yes/no check on them compares text rather
    ''' than a Boolean.
    ''' </summary>
    Public ID_Usuario As String
    Public N_usuario As String
    Public N_U_password As String
    Public activo As String
    Public encargado As String
    Public gestion As String

    Public nombre_imagen As String
End Class
