' Returns the 39 controls art1 to art39 on this form to an empty, hidden state by clearing each
' one's text, then its image, then hiding it.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Management
Imports System.Math

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

#Region "FUNCIONES Y PROCEDIMIENTOS"
#Region "ARTICULOS"
    ''' <summary>
    ''' Takes no arguments and reads no state, so every call ends in the same state and repeated
    ''' calls are harmless. A control beyond art39 added to the form stays as it was unless three
    ''' matching lines are added here.
    ''' </summary>
    Private Sub reset_ARTICULOS()
        ' The first pass blanks the Text of each control, in order from art1 to art39, so no
        ' caption from an earlier fill remains.
        art1.Text = ""
        art2.Text = ""
        art3.Text = ""
        art4.Text = ""
        art5.Text = ""
        art6.Text = ""
        art7.Text = ""
        art8.Text = ""
        art9.Text = ""
        art10.Text = ""
        art11.Text = ""
        art12.Text = ""
        art13.Text = ""
        art14.Text = ""
        art15.Text = ""
        art16.Text = ""
        art17.Text = ""
        art18.Text = ""
        art19.Text = ""
        art20.Text = ""
        art21.Text = ""
        art22.Text = ""
        art23.Text = ""
        art24.Text = ""
        art25.Text = ""
        art26.Text = ""
        art27.Text = ""
        art28.Text = ""
        art29.Text = ""
        art30.Text = ""
        art31.Text = ""
        art32.Text = ""
        art33.Text = ""
        art34.Text = ""
        art35.Text = ""
        art36.Text = ""
        art37.Text = ""
        art38.Text = ""
        art39.Text = ""

        ' The second pass drops each control's Image reference. Assigning Nothing only detaches
        ' the picture from the control and does not dispose the image object.
        art1.Image = Nothing
        art2.Image = Nothing
        art3.Image = Nothing
        art4.Image = Nothing
        art5.Image = Nothing
        art6.Image = Nothing
        art7.Image = Nothing
        art8.Image = Nothing
        art9.Image = Nothing
        art10.Image = Nothing
        art11.Image = Nothing
        art12.Image = Nothing
        art13.Image = Nothing
        art14.Image = Nothing
        art15.Image = Nothing
        art16.Image = Nothing
        art17.Image = Nothing
        art18.Image = Nothing
        art19.Image = Nothing
        art20.Image = Nothing
        art21.Image = Nothing
        art22.Image = Nothing
        art23.Image = Nothing
        art24.Image = Nothing
        art25.Image = Nothing
        art26.Image = Nothing
        art27.Image = Nothing
        art28.Image = Nothing
        art29.Image = Nothing
        art30.Image = Nothing
        art31.Image = Nothing
        art32.Image = Nothing
        art33.Image = Nothing
        art34.Image = Nothing
        art35.Image = Nothing
        art36.Image = Nothing
        art37.Image = Nothing
        art38.Image = Nothing
        art39.Image = Nothing

        ' The last pass hides every control, even ones another routine left visible. Whatever
        ' fills these controls next has to set Visible back to True on each one it uses, as well
        ' as giving it text or an image.
        art1.Visible = False
        art2.Visible = False
        art3.Visible = False
        art4.Visible = False
        art5.Visible = False
        art6.Visible = False
        art7.Visible = False
        art8.Visible = False
        art9.Visible = False
        art10.Visible = False
        art11.Visible = False
        art12.Visible = False
        art13.Visible = False
        art14.Visible = False
        art15.Visible = False
        art16.Visible = False
        art17.Visible = False
        art18.Visible = False
        art19.Visible = False
        art20.Visible = False
        art21.Visible = False
        art22.Visible = False
        art23.Visible = False
        art24.Visible = False
        art25.Visible = False
        art26.Visible = False
        art27.Visible = False
        art28.Visible = False
        art29.Visible = False
        art30.Visible = False
        art31.Visible = False
        art32.Visible = False
        art33.Visible = False
        art34.Visible = False
        art35.Visible = False
        art36.Visible = False
        art37.Visible = False
        art38.Visible = False
        ' art39 is the last control handled, and the count of 39 is written out here rather than
        ' taken from the form.
        art39.Visible = False
    End Sub

#End Region
#End Region
End Class
