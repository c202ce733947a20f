Imports MySql.Data.MySqlClient
Imports System.Math
Imports System.Data.SqlClient

Partial Public Class ventcomb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' None of these handlers has a Handles clause, so a click runs one only if it is attached with
    ''' AddHandler. Deleting one breaks any such AddHandler reference at compile time.
    ''' </summary>
    Private Sub art1_Click(sender As System.Object, e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Like art1_Click, this body is empty, so a call returns at once without reading sender or e
    ''' and without changing any state on the form.
    ''' </summary>
    Private Sub art2_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub art3_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub art4_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub art5_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The handler names skip from art5 to art10, and from here they come in runs of five: art10 to
    ''' art14, art20 to art24 and art30 to art34.
    ''' </summary>
    Private Sub art10_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub art11_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub art12_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub art13_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub art14_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Second run of five, art20 to art24, each with an empty body.
    ''' </summary>
    Private Sub art20_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub art21_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub art22_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub art23_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub art24_Click(sender As System.Object, e As System.EventArgs)


    End Sub
    ''' <summary>
    ''' Third run of five, art30 to art34, each with an empty body.
    ''' </summary>
    Private Sub art30_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub art31_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub art32_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub art33_Click(sender As System.Object, e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' The (Object, EventArgs) parameter list matches System.EventHandler, which lets AddHandler
    ''' accept AddressOf art34_Click; changing the parameters would break any such AddHandler line.
    ''' </summary>
    Private Sub art34_Click(sender As System.Object, e As System.EventArgs)

    End Sub
End Class
