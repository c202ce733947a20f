Imports System.Reflection

''' <summary>
''' The start of the options window: the designer's first parts, which make the controls and call
''' the rest, are not in the sources. The controls the window declares are made here, the
''' designer's remaining parts (3 to 5) set them up and place them, and what those leave without a
''' parent goes on the window: the pages on its tab control, the other controls below it. Then the
''' controls take the options' saved values.
''' </summary>
Partial Class opciones

    Public Sub New()
        Text = "Opciones"
        Size = New Size(1000, 720)
        AutoScroll = True
        Dim hechos As New List(Of Control)
        For Each p In GetType(opciones).GetProperties(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
            If p.GetSetMethod(True) Is Nothing OrElse p.GetIndexParameters().Length > 0 Then Continue For
            If Not GetType(System.ComponentModel.Component).IsAssignableFrom(p.PropertyType) Then Continue For
            If p.PropertyType.GetConstructor(Type.EmptyTypes) Is Nothing OrElse p.GetValue(Me) IsNot Nothing Then Continue For
            Dim c = Activator.CreateInstance(p.PropertyType)
            If TypeOf c Is Control Then
                CType(c, Control).Name = p.Name
                hechos.Add(CType(c, Control))
            End If
            p.SetValue(Me, c)
        Next
        ' The invoice printer types, in the order of imprimir_Factura's cases (the setting keeps the index).
        ComboBox2.Items.AddRange(New Object() {"Seleccionar Tipo", "Impresora Ticket", "Factura A5", "Factura A4"})
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        TabControl1.Dock = DockStyle.Fill
        Dim sueltos As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 220, .AutoScroll = True}
        For Each c In hechos
            If c.Parent IsNot Nothing OrElse c Is TabControl1 Then Continue For
            If TypeOf c Is TabPage Then
                If c.Text = "" Then c.Text = c.Name
                TabControl1.TabPages.Add(CType(c, TabPage))
            Else
                ' A check box with no caption shows the setting it keeps (its entry in guardados), drawn by
                ' the system: Mono's own drawing leaves out the underscores of a caption that fits.
                Dim guardado = guardados.FirstOrDefault(Function(g) g.StartsWith(c.Name & ":"))
                If TypeOf c Is CheckBox AndAlso c.Text = "" AndAlso guardado IsNot Nothing Then
                    c.Text = guardado.Split(":"c)(1)
                    c.AutoSize = True
                    CType(c, CheckBox).FlatStyle = FlatStyle.System
                End If
                sueltos.Controls.Add(c)
            End If
        Next
        If TabControl1.Parent Is Nothing Then Controls.Add(TabControl1)
        Controls.Add(sueltos)
        ' The VAT list, as Form1 fills it at the start, also when the window is made again after being closed.
        iva.Items.AddRange(Form1.tipo_iva_indice.Select(Function(t) If(t, "0")).ToArray())
        cargar_guardados()
    End Sub
End Class
