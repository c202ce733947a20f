<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Listado_de_OFERTAS_vip
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Listado_de_OFERTAS_vip))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.id1 = New System.Windows.Forms.Label()
        Me.titulo_1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.pagina = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.sigart = New System.Windows.Forms.Button()
        Me.antart = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.id2 = New System.Windows.Forms.Label()
        Me.titulo2 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.id3 = New System.Windows.Forms.Label()
        Me.titulo3 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.id4 = New System.Windows.Forms.Label()
        Me.titulo4 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.id5 = New System.Windows.Forms.Label()
        Me.titulo5 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.id6 = New System.Windows.Forms.Label()
        Me.titulo6 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.id7 = New System.Windows.Forms.Label()
        Me.titulo7 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.id8 = New System.Windows.Forms.Label()
        Me.titulo8 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.id1)
        Me.Panel1.Controls.Add(Me.titulo_1)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(876, 74)
        Me.Panel1.TabIndex = 126
        Me.Panel1.Visible = False
        '
        'id1
        '
        Me.id1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id1.ForeColor = System.Drawing.Color.Black
        Me.id1.Location = New System.Drawing.Point(6, 9)
        Me.id1.Name = "id1"
        Me.id1.Size = New System.Drawing.Size(63, 16)
        Me.id1.TabIndex = 121
        Me.id1.Text = "ID"
        '
        'titulo_1
        '
        Me.titulo_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulo_1.ForeColor = System.Drawing.Color.Black
        Me.titulo_1.Location = New System.Drawing.Point(75, 3)
        Me.titulo_1.Name = "titulo_1"
        Me.titulo_1.Size = New System.Drawing.Size(583, 61)
        Me.titulo_1.TabIndex = 113
        Me.titulo_1.Text = "Titulo de Descripcion" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Linea 2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Linea 3"
        Me.titulo_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(659, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(209, 55)
        Me.Button1.TabIndex = 111
        Me.Button1.Text = "Ver Oferta"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'pagina
        '
        Me.pagina.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pagina.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pagina.Location = New System.Drawing.Point(79, 661)
        Me.pagina.Name = "pagina"
        Me.pagina.Size = New System.Drawing.Size(68, 49)
        Me.pagina.TabIndex = 125
        Me.pagina.Text = "1"
        Me.pagina.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(596, 643)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(284, 70)
        Me.Button2.TabIndex = 124
        Me.Button2.Text = "Atras"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'sigart
        '
        Me.sigart.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sigart.Image = CType(resources.GetObject("sigart.Image"), System.Drawing.Image)
        Me.sigart.Location = New System.Drawing.Point(153, 643)
        Me.sigart.Name = "sigart"
        Me.sigart.Size = New System.Drawing.Size(70, 70)
        Me.sigart.TabIndex = 123
        Me.sigart.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.sigart.UseVisualStyleBackColor = True
        '
        'antart
        '
        Me.antart.Enabled = False
        Me.antart.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.antart.Image = CType(resources.GetObject("antart.Image"), System.Drawing.Image)
        Me.antart.Location = New System.Drawing.Point(3, 643)
        Me.antart.Name = "antart"
        Me.antart.Size = New System.Drawing.Size(70, 70)
        Me.antart.TabIndex = 122
        Me.antart.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.antart.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.id2)
        Me.Panel2.Controls.Add(Me.titulo2)
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Location = New System.Drawing.Point(4, 83)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(876, 74)
        Me.Panel2.TabIndex = 127
        Me.Panel2.Visible = False
        '
        'id2
        '
        Me.id2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id2.ForeColor = System.Drawing.Color.Black
        Me.id2.Location = New System.Drawing.Point(6, 9)
        Me.id2.Name = "id2"
        Me.id2.Size = New System.Drawing.Size(63, 16)
        Me.id2.TabIndex = 121
        Me.id2.Text = "ID"
        '
        'titulo2
        '
        Me.titulo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulo2.ForeColor = System.Drawing.Color.Black
        Me.titulo2.Location = New System.Drawing.Point(75, 3)
        Me.titulo2.Name = "titulo2"
        Me.titulo2.Size = New System.Drawing.Size(583, 61)
        Me.titulo2.TabIndex = 113
        Me.titulo2.Text = "Titulo de Descripcion" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Linea 2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Linea 3"
        Me.titulo2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(659, 9)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(209, 55)
        Me.Button3.TabIndex = 111
        Me.Button3.Text = "Ver Oferta"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.id3)
        Me.Panel3.Controls.Add(Me.titulo3)
        Me.Panel3.Controls.Add(Me.Button4)
        Me.Panel3.Location = New System.Drawing.Point(3, 163)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(876, 74)
        Me.Panel3.TabIndex = 128
        Me.Panel3.Visible = False
        '
        'id3
        '
        Me.id3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id3.ForeColor = System.Drawing.Color.Black
        Me.id3.Location = New System.Drawing.Point(6, 9)
        Me.id3.Name = "id3"
        Me.id3.Size = New System.Drawing.Size(63, 16)
        Me.id3.TabIndex = 121
        Me.id3.Text = "ID"
        '
        'titulo3
        '
        Me.titulo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulo3.ForeColor = System.Drawing.Color.Black
        Me.titulo3.Location = New System.Drawing.Point(75, 3)
        Me.titulo3.Name = "titulo3"
        Me.titulo3.Size = New System.Drawing.Size(583, 61)
        Me.titulo3.TabIndex = 113
        Me.titulo3.Text = "Titulo de Descripcion" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Linea 2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Linea 3"
        Me.titulo3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(659, 9)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(209, 55)
        Me.Button4.TabIndex = 111
        Me.Button4.Text = "Ver Oferta"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.id4)
        Me.Panel4.Controls.Add(Me.titulo4)
        Me.Panel4.Controls.Add(Me.Button5)
        Me.Panel4.Location = New System.Drawing.Point(4, 243)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(876, 74)
        Me.Panel4.TabIndex = 127
        Me.Panel4.Visible = False
        '
        'id4
        '
        Me.id4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id4.ForeColor = System.Drawing.Color.Black
        Me.id4.Location = New System.Drawing.Point(6, 9)
        Me.id4.Name = "id4"
        Me.id4.Size = New System.Drawing.Size(63, 16)
        Me.id4.TabIndex = 121
        Me.id4.Text = "ID"
        '
        'titulo4
        '
        Me.titulo4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulo4.ForeColor = System.Drawing.Color.Black
        Me.titulo4.Location = New System.Drawing.Point(75, 3)
        Me.titulo4.Name = "titulo4"
        Me.titulo4.Size = New System.Drawing.Size(583, 61)
        Me.titulo4.TabIndex = 113
        Me.titulo4.Text = "Titulo de Descripcion" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Linea 2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Linea 3"
        Me.titulo4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(659, 9)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(209, 55)
        Me.Button5.TabIndex = 111
        Me.Button5.Text = "Ver Oferta"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.id5)
        Me.Panel5.Controls.Add(Me.titulo5)
        Me.Panel5.Controls.Add(Me.Button6)
        Me.Panel5.Location = New System.Drawing.Point(4, 323)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(876, 74)
        Me.Panel5.TabIndex = 129
        Me.Panel5.Visible = False
        '
        'id5
        '
        Me.id5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id5.ForeColor = System.Drawing.Color.Black
        Me.id5.Location = New System.Drawing.Point(6, 9)
        Me.id5.Name = "id5"
        Me.id5.Size = New System.Drawing.Size(63, 16)
        Me.id5.TabIndex = 121
        Me.id5.Text = "ID"
        '
        'titulo5
        '
        Me.titulo5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulo5.ForeColor = System.Drawing.Color.Black
        Me.titulo5.Location = New System.Drawing.Point(75, 3)
        Me.titulo5.Name = "titulo5"
        Me.titulo5.Size = New System.Drawing.Size(583, 61)
        Me.titulo5.TabIndex = 113
        Me.titulo5.Text = "Titulo de Descripcion" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Linea 2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Linea 3"
        Me.titulo5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(659, 9)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(209, 55)
        Me.Button6.TabIndex = 111
        Me.Button6.Text = "Ver Oferta"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.id6)
        Me.Panel6.Controls.Add(Me.titulo6)
        Me.Panel6.Controls.Add(Me.Button7)
        Me.Panel6.Location = New System.Drawing.Point(4, 403)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(876, 74)
        Me.Panel6.TabIndex = 130
        Me.Panel6.Visible = False
        '
        'id6
        '
        Me.id6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id6.ForeColor = System.Drawing.Color.Black
        Me.id6.Location = New System.Drawing.Point(6, 9)
        Me.id6.Name = "id6"
        Me.id6.Size = New System.Drawing.Size(63, 16)
        Me.id6.TabIndex = 121
        Me.id6.Text = "ID"
        '
        'titulo6
        '
        Me.titulo6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulo6.ForeColor = System.Drawing.Color.Black
        Me.titulo6.Location = New System.Drawing.Point(75, 3)
        Me.titulo6.Name = "titulo6"
        Me.titulo6.Size = New System.Drawing.Size(583, 61)
        Me.titulo6.TabIndex = 113
        Me.titulo6.Text = "Titulo de Descripcion" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Linea 2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Linea 3"
        Me.titulo6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(659, 9)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(209, 55)
        Me.Button7.TabIndex = 111
        Me.Button7.Text = "Ver Oferta"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.id7)
        Me.Panel7.Controls.Add(Me.titulo7)
        Me.Panel7.Controls.Add(Me.Button8)
        Me.Panel7.Location = New System.Drawing.Point(4, 483)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(876, 74)
        Me.Panel7.TabIndex = 131
        Me.Panel7.Visible = False
        '
        'id7
        '
        Me.id7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id7.ForeColor = System.Drawing.Color.Black
        Me.id7.Location = New System.Drawing.Point(6, 9)
        Me.id7.Name = "id7"
        Me.id7.Size = New System.Drawing.Size(63, 16)
        Me.id7.TabIndex = 121
        Me.id7.Text = "ID"
        '
        'titulo7
        '
        Me.titulo7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulo7.ForeColor = System.Drawing.Color.Black
        Me.titulo7.Location = New System.Drawing.Point(75, 3)
        Me.titulo7.Name = "titulo7"
        Me.titulo7.Size = New System.Drawing.Size(583, 61)
        Me.titulo7.TabIndex = 113
        Me.titulo7.Text = "Titulo de Descripcion" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Linea 2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Linea 3"
        Me.titulo7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(659, 9)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(209, 55)
        Me.Button8.TabIndex = 111
        Me.Button8.Text = "Ver Oferta"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.id8)
        Me.Panel8.Controls.Add(Me.titulo8)
        Me.Panel8.Controls.Add(Me.Button9)
        Me.Panel8.Location = New System.Drawing.Point(4, 563)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(876, 74)
        Me.Panel8.TabIndex = 132
        Me.Panel8.Visible = False
        '
        'id8
        '
        Me.id8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id8.ForeColor = System.Drawing.Color.Black
        Me.id8.Location = New System.Drawing.Point(6, 9)
        Me.id8.Name = "id8"
        Me.id8.Size = New System.Drawing.Size(63, 16)
        Me.id8.TabIndex = 121
        Me.id8.Text = "ID"
        '
        'titulo8
        '
        Me.titulo8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulo8.ForeColor = System.Drawing.Color.Black
        Me.titulo8.Location = New System.Drawing.Point(75, 3)
        Me.titulo8.Name = "titulo8"
        Me.titulo8.Size = New System.Drawing.Size(583, 61)
        Me.titulo8.TabIndex = 113
        Me.titulo8.Text = "Titulo de Descripcion" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Linea 2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Linea 3"
        Me.titulo8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(659, 9)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(209, 55)
        Me.Button9.TabIndex = 111
        Me.Button9.Text = "Ver Oferta"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(83, 640)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(58, 20)
        Me.Label16.TabIndex = 133
        Me.Label16.Text = "Pagina"
        '
        'Listado_de_ofertas_vip
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(884, 719)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pagina)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.sigart)
        Me.Controls.Add(Me.antart)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Listado_de_ofertas_vip"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listado_de_ofertas_vip"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents id1 As System.Windows.Forms.Label
    Friend WithEvents titulo_1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents pagina As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents sigart As System.Windows.Forms.Button
    Friend WithEvents antart As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents id2 As System.Windows.Forms.Label
    Friend WithEvents titulo2 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents id3 As System.Windows.Forms.Label
    Friend WithEvents titulo3 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents id4 As System.Windows.Forms.Label
    Friend WithEvents titulo4 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents id5 As System.Windows.Forms.Label
    Friend WithEvents titulo5 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents id6 As System.Windows.Forms.Label
    Friend WithEvents titulo6 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents id7 As System.Windows.Forms.Label
    Friend WithEvents titulo7 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents id8 As System.Windows.Forms.Label
    Friend WithEvents titulo8 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
End Class
