Imports System.ComponentModel
Imports System.Reflection

''' <summary>
''' The start of the price board: only its controls' declarations are in the sources, no designer
''' code makes them. pantalla_bolsa_2's designer makes and lays out controls of the same names, so
''' a pantalla_bolsa_2 is made and those of its controls, as its designer left them (parent, place,
''' size, fonts, colours, pictures, the timers' intervals), become this board's; what that board
''' holds besides them is left out. The few this board declares and that one lacks (the crash marks
''' c_g_1 to c_g_8, read only for being visible, Label8, gr6_art5) are made hidden. The timers run
''' as the board's keys leave them outside a crash: Timer1 (prices), Timer2 (their review) and
''' Timer3 (the header's pictures).
''' </summary>
Partial Class pantalla_bolsa

    Public Sub New()
        Dim miembros = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly
        Dim modelo As New pantalla_bolsa_2
        Dim tomados As New List(Of Object)
        For Each p In GetType(pantalla_bolsa).GetProperties(miembros)
            If p.GetSetMethod(True) Is Nothing OrElse Not GetType(Component).IsAssignableFrom(p.PropertyType) Then Continue For
            Dim suyo = GetType(pantalla_bolsa_2).GetProperty(p.Name, miembros)
            Dim c As Object = If(suyo Is Nothing, Nothing, suyo.GetValue(modelo))
            If c Is Nothing Then
                c = Activator.CreateInstance(p.PropertyType)
                CType(c, Control).Name = p.Name
                CType(c, Control).Visible = False
            Else
                ' The model's own handlers let go of it.
                suyo.SetValue(modelo, Nothing)
            End If
            p.SetValue(Me, c)
            tomados.Add(c)
        Next
        For Each contenedor In tomados.OfType(Of Control).Where(Function(c) Not TypeOf c Is ToolStrip)
            For Each otro In contenedor.Controls.Cast(Of Control).Where(Function(c) Not tomados.Contains(c)).ToList()
                contenedor.Controls.Remove(otro)
                otro.Dispose()
            Next
        Next
        For Each barra In tomados.OfType(Of ToolStrip)()
            For Each otro In barra.Items.Cast(Of ToolStripItem).Where(Function(i) Not tomados.Contains(i)).ToList()
                barra.Items.Remove(otro)
            Next
        Next
        Text = "Pantalla_bolsa"
        BackColor = modelo.BackColor
        ClientSize = modelo.ClientSize
        FormBorderStyle = modelo.FormBorderStyle
        StartPosition = modelo.StartPosition
        WindowState = modelo.WindowState
        For Each c In modelo.Controls.Cast(Of Control).Where(Function(x) tomados.Contains(x)).ToList()
            Controls.Add(c)
        Next
        modelo.Dispose()
        Timer1.Enabled = True
        Timer2.Enabled = True
        Timer3.Enabled = True
    End Sub
End Class
