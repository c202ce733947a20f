Imports System.ComponentModel
Imports System.Reflection

''' <summary>
''' The first parts of the options window's designer code (those that make its controls and lay
''' the tabs on the window) are not in the tree; the parts that set the controls up are
''' (InitializeComponentPart3 to 5). Here the controls are made from their declarations, those
''' parts run, and what they leave without a parent goes on the window (tab pages on its tabs).
''' </summary>
Partial Class opciones

    Public Sub New()
        components = New Container()
        Dim flags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly
        For Each p In GetType(opciones).GetProperties(flags).Where(Function(x) x.CanWrite AndAlso x.GetIndexParameters().Length = 0)
            If GetType(Component).IsAssignableFrom(p.PropertyType) AndAlso p.GetValue(Me) Is Nothing Then
                Try : p.SetValue(Me, Activator.CreateInstance(p.PropertyType)) : Catch : End Try
            End If
        Next
        For Each c In GetType(opciones).GetFields(flags)
            If GetType(Component).IsAssignableFrom(c.FieldType) AndAlso c.GetValue(Me) Is Nothing Then
                Try : c.SetValue(Me, Activator.CreateInstance(c.FieldType)) : Catch : End Try
            End If
        Next
        SuspendLayout()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        Dim sueltos = GetType(opciones).GetFields(flags).Select(Function(c) TryCast(c.GetValue(Me), Control)).Where(Function(c) c IsNot Nothing AndAlso c.Parent Is Nothing).Distinct().ToList()
        Dim pestañas = sueltos.OfType(Of TabControl)().FirstOrDefault()
        For Each c In sueltos
            If TypeOf c Is TabPage AndAlso pestañas IsNot Nothing Then pestañas.Controls.Add(c) Else If Not TypeOf c Is TabPage Then Controls.Add(c)
        Next
        ResumeLayout(False)
    End Sub
End Class
