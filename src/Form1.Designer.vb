<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ArchivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatosConexionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CrearBDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmpresaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotificacionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AyudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcercaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.datos = New System.Windows.Forms.Panel()
        Me.server = New System.Windows.Forms.TextBox()
        Me.server2 = New System.Windows.Forms.TextBox()
        Me.nbd = New System.Windows.Forms.TextBox()
        Me.password = New System.Windows.Forms.TextBox()
        Me.password2 = New System.Windows.Forms.TextBox()
        Me.port = New System.Windows.Forms.TextBox()
        Me.port2 = New System.Windows.Forms.TextBox()
        Me.usu_prin = New System.Windows.Forms.TextBox()
        Me.usu_loc = New System.Windows.Forms.TextBox()
        Me.rut_serv = New System.Windows.Forms.TextBox()
        Me.rut_serv2 = New System.Windows.Forms.TextBox()
        Me.Local = New System.Windows.Forms.TextBox()
        Me.Nlocal = New System.Windows.Forms.TextBox()
        Me.ntpv = New System.Windows.Forms.TextBox()
        Me.simbolo_moneda = New System.Windows.Forms.TextBox()
        Me.ver = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.datos.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivoToolStripMenuItem, Me.AyudaToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(800, 24)
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        '
        'ArchivoToolStripMenuItem
        '
        Me.ArchivoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DatosConexionToolStripMenuItem, Me.CrearBDToolStripMenuItem, Me.EmpresaToolStripMenuItem, Me.NotificacionesToolStripMenuItem, Me.SalirToolStripMenuItem})
        Me.ArchivoToolStripMenuItem.Name = "ArchivoToolStripMenuItem"
        Me.ArchivoToolStripMenuItem.Text = "Archivo"
        Me.DatosConexionToolStripMenuItem.Name = "DatosConexionToolStripMenuItem"
        Me.DatosConexionToolStripMenuItem.Text = "Datos de conexión"
        Me.CrearBDToolStripMenuItem.Name = "CrearBDToolStripMenuItem"
        Me.CrearBDToolStripMenuItem.Text = "Crear base de datos"
        Me.EmpresaToolStripMenuItem.Name = "EmpresaToolStripMenuItem"
        Me.EmpresaToolStripMenuItem.Text = "Datos de la empresa"
        Me.NotificacionesToolStripMenuItem.Name = "NotificacionesToolStripMenuItem"
        Me.NotificacionesToolStripMenuItem.Text = "Notificaciones"
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.Text = "Salir"
        '
        'AyudaToolStripMenuItem
        '
        Me.AyudaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AcercaToolStripMenuItem})
        Me.AyudaToolStripMenuItem.Name = "AyudaToolStripMenuItem"
        Me.AyudaToolStripMenuItem.Text = "Ayuda"
        Me.AcercaToolStripMenuItem.Name = "AcercaToolStripMenuItem"
        Me.AcercaToolStripMenuItem.Text = "Acerca de"
        '
        'datos: the connection settings and the station's data, read by the other windows
        '
        Me.datos.Controls.AddRange(New System.Windows.Forms.Control() {Me.server, Me.server2, Me.nbd, Me.password, Me.password2, Me.port, Me.port2, Me.usu_prin, Me.usu_loc, Me.rut_serv, Me.rut_serv2, Me.Local, Me.Nlocal, Me.ntpv, Me.simbolo_moneda, Me.ver})
        Me.datos.Location = New System.Drawing.Point(0, 24)
        Me.datos.Name = "datos"
        Me.datos.Size = New System.Drawing.Size(800, 60)
        Me.datos.Visible = False
        Me.server.Name = "server"
        Me.server2.Name = "server2"
        Me.nbd.Name = "nbd"
        Me.password.Name = "password"
        Me.password2.Name = "password2"
        Me.port.Name = "port"
        Me.port2.Name = "port2"
        Me.usu_prin.Name = "usu_prin"
        Me.usu_loc.Name = "usu_loc"
        Me.rut_serv.Name = "rut_serv"
        Me.rut_serv2.Name = "rut_serv2"
        Me.Local.Name = "Local"
        Me.Nlocal.Name = "Nlocal"
        Me.ntpv.Name = "ntpv"
        Me.simbolo_moneda.Name = "simbolo_moneda"
        Me.ver.Name = "ver"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.datos)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "LANMETO"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.datos.ResumeLayout(False)
        Me.datos.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ArchivoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatosConexionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CrearBDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmpresaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotificacionesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AyudaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcercaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents datos As System.Windows.Forms.Panel
    Friend WithEvents server As System.Windows.Forms.TextBox
    Friend WithEvents server2 As System.Windows.Forms.TextBox
    Friend WithEvents nbd As System.Windows.Forms.TextBox
    Friend WithEvents password As System.Windows.Forms.TextBox
    Friend WithEvents password2 As System.Windows.Forms.TextBox
    Friend WithEvents port As System.Windows.Forms.TextBox
    Friend WithEvents port2 As System.Windows.Forms.TextBox
    Friend WithEvents usu_prin As System.Windows.Forms.TextBox
    Friend WithEvents usu_loc As System.Windows.Forms.TextBox
    Friend WithEvents rut_serv As System.Windows.Forms.TextBox
    Friend WithEvents rut_serv2 As System.Windows.Forms.TextBox
    Friend WithEvents Local As System.Windows.Forms.TextBox
    Friend WithEvents Nlocal As System.Windows.Forms.TextBox
    Friend WithEvents ntpv As System.Windows.Forms.TextBox
    Friend WithEvents simbolo_moneda As System.Windows.Forms.TextBox
    Friend WithEvents ver As System.Windows.Forms.TextBox
End Class
