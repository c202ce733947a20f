Imports MySql.Data.MySqlClient
Public Class mod_oferta

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Hide()
    End Sub

    Private Sub fechalistados2_Click(sender As Object, e As EventArgs) Handles fechalistados2.Click
        MC2.Visible = True
    End Sub

    Private Sub fechalistados2_TextChanged(sender As Object, e As EventArgs) Handles fechalistados2.TextChanged

    End Sub

    Private Sub fechalistados1_Click(sender As Object, e As EventArgs) Handles fechalistados1.Click
        MC1.Visible = True
    End Sub

    Private Sub fechalistados1_TextChanged(sender As Object, e As EventArgs) Handles fechalistados1.TextChanged

    End Sub

    ''' <summary>
    ''' e.Start is the first day of the selection, written in the same year-month-day form the date
    ''' box shows.
    ''' </summary>
    Private Sub MC1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MC1.DateChanged
        'Agarra el dia seleccionado del calendario
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")

    End Sub

    Private Sub MC2_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MC2.DateChanged
        'Agarra el dia seleccionado del calendario
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    ''' <summary>
    ''' The calendar is shown by clicking the date box and disappears as soon as it loses focus.
    ''' </summary>
    Private Sub MC2_LostFocus(sender As Object, e As EventArgs) Handles MC2.LostFocus
        MC2.Visible = False
    End Sub

    Private Sub MC1_LostFocus(sender As Object, e As EventArgs) Handles MC1.LostFocus
        MC1.Visible = False
    End Sub

    Private Sub pso1_TextChanged(sender As Object, e As EventArgs) Handles pso1.TextChanged

    End Sub

    Private Sub pso1_Validated(sender As Object, e As EventArgs) Handles pso1.Validated
        'Al dar fuera del textbox precio_sin_iva en incluido se calcula el precio con iva
        If Not IsNumeric(pso1.Text) Then
            ' CDbl cannot convert an empty string or text that is no number, so such a box is
            ' treated as 0 before the conversion.
            pso1.Text = "0"
        End If
        ' The net price plus its rate percentage, rounded to 2 decimals; 100 at 21 gives 100 + 1 ×
        ' 21 = 121. The rate is read unpadded here, so the two directions only round-trip up to
        ' this rounding.
        pco1.Text = Math.Round(CDbl(pso1.Text) + (((CDbl(pso1.Text)) / 100) * (CDbl(iva.Text))), 2)
    End Sub

    Private Sub pco1_TextChanged(sender As Object, e As EventArgs) Handles pco1.TextChanged

    End Sub

    Private Sub pco1_Validated(sender As Object, e As EventArgs) Handles pco1.Validated
        'Al dar fuera del textbox precio_iva_incluido en sin iva se calcula el precio sin iva
        If Not IsNumeric(pco1.Text) Then
            pco1.Text = "0"
        End If
        Dim vat As String
        ' A one-digit rate is padded so it lands in the hundredths place: 4 becomes "04" and the
        ' factor 1.04, and 0 becomes "1,00", leaving the price unchanged. Only one- and two-digit
        ' rates fit this pattern.
        If Len(iva.Text) = 1 Then
            vat = "0" & iva.Text
        Else
            vat = iva.Text
        End If
        Dim mvat As String
        ' The factor is built as text with the current culture's decimal separator, which CDbl
        ' reads back; a rate of 21 gives "1,21" (or "1.21") and a price of 121 gives 121 / 1.21 =
        ' 100.
        mvat = "1" + Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + vat
        pso1.Text = Math.Round(CDbl(pco1.Text) / CDbl(mvat), 2)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Setting "1" is Spanish, "2" French and "3" English; any other value falls back to the
        ' Spanish text.
        Select Case My.Settings.idioma
            Case "1"
                If MessageBox.Show("¿Desea eliminar la Oferta del Articulo " & nom_art.Text & "?", "D-TPV - Eliminacion de Oferta", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                    ' Closing first lets Open succeed whether or not another screen left the
                    ' shared connection open.
                    If Form1.dbCon IsNot Nothing Then
                        Form1.dbCon.Close()
                    End If
                    ' Abrimos la conexion a la base de datos
                    Try
                        Form1.dbCon.Open()
                    Catch myerror As MySql.Data.MySqlClient.MySqlException
                        MsgBox(myerror.Message.ToString)
                        Form1.gestion_de_error(myerror.Message.ToString)
                        Exit Sub
                    End Try
                    'Preparamos la query
                    Dim mimandoq As String

                    mimandoq = "DELETE FROM OFERTAS WHERE id = @id;"
                    'Abrimos la conexion y a ejecutar la query
                    Dim mimando As MySqlCommand = New MySqlCommand
                    mimando.CommandText = mimandoq
                    mimando.CommandType = CommandType.Text
                    mimando.Connection = Form1.dbCon
                    ' The offer id comes from the label text, so this deletes nothing useful
                    ' unless the caller has filled id_o.
                    mimando.Parameters.AddWithValue("@id", id_o.Text)
                    ' A failed delete only shows a message; the grid is still refreshed and the
                    ' window hidden.
                    Try
                        mimando.ExecuteNonQuery()
                        MsgBox("Oferta Eliminada")
                    Catch
                        MsgBox("No se pudo eliminar la Oferta")
                    End Try
                    'Cerramos conexion a la BBDD

                    'Actualizamos el grid
                    Form1.showgrid_OFERTAS()
                    Form1.dbCon.Close()

                    ' Hide rather than Close keeps this instance and its field values for the next
                    ' time it is shown.
                    Me.Hide()
                Else
                    Exit Sub
                End If
            Case "2"
                If MessageBox.Show("Retirez votre offre de produits " & nom_art.Text & "?", "D-TPV - Offre retrait", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                    If Form1.dbCon IsNot Nothing Then
                        Form1.dbCon.Close()
                    End If
                    ' Abrimos la conexion a la base de datos
                    Try
                        Form1.dbCon.Open()
                    Catch myerror As MySql.Data.MySqlClient.MySqlException
                        MsgBox(myerror.Message.ToString)
                        Form1.gestion_de_error(myerror.Message.ToString)
                        Exit Sub
                    End Try
                    'Preparamos la query
                    Dim mimandoq As String

                    mimandoq = "DELETE FROM OFERTAS WHERE id = @id;"
                    'Abrimos la conexion y a ejecutar la query
                    Dim mimando As MySqlCommand = New MySqlCommand
                    mimando.CommandText = mimandoq
                    mimando.CommandType = CommandType.Text
                    mimando.Connection = Form1.dbCon
                    mimando.Parameters.AddWithValue("@id", id_o.Text)
                    Try
                        mimando.ExecuteNonQuery()
                        MsgBox("Offre Removed")
                    Catch
                        MsgBox("Impossible de supprimer l'Offre")
                    End Try
                    'Cerramos conexion a la BBDD

                    'Actualizamos el grid
                    Form1.showgrid_OFERTAS()
                    Form1.dbCon.Close()

                    Me.Hide()
                Else
                    Exit Sub
                End If
            Case "3"
                If MessageBox.Show("Delete Item's Offer" & nom_art.Text & "?", "D-TPV - Removal Offer", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                    If Form1.dbCon IsNot Nothing Then
                        Form1.dbCon.Close()
                    End If
                    ' Abrimos la conexion a la base de datos
                    Try
                        Form1.dbCon.Open()
                    Catch myerror As MySql.Data.MySqlClient.MySqlException
                        MsgBox(myerror.Message.ToString)
                        Form1.gestion_de_error(myerror.Message.ToString)
                        Exit Sub
                    End Try
                    'Preparamos la query
                    Dim mimandoq As String

                    mimandoq = "DELETE FROM OFERTAS WHERE id = @id;"
                    'Abrimos la conexion y a ejecutar la query
                    Dim mimando As MySqlCommand = New MySqlCommand
                    mimando.CommandText = mimandoq
                    mimando.CommandType = CommandType.Text
                    mimando.Connection = Form1.dbCon
                    mimando.Parameters.AddWithValue("@id", id_o.Text)
                    Try
                        mimando.ExecuteNonQuery()
                        MsgBox("Offer Removed")
                    Catch
                        MsgBox("Could not delete the Offer")
                    End Try
                    'Cerramos conexion a la BBDD

                    'Actualizamos el grid
                    Form1.showgrid_OFERTAS()
                    Form1.dbCon.Close()

                    Me.Hide()
                Else
                    Exit Sub
                End If
            Case Else
                If MessageBox.Show("¿Desea eliminar la Oferta del Articulo " & nom_art.Text & "?", "D-TPV - Eliminacion de Oferta", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                    If Form1.dbCon IsNot Nothing Then
                        Form1.dbCon.Close()
                    End If
                    ' Abrimos la conexion a la base de datos
                    Try
                        Form1.dbCon.Open()
                    Catch myerror As MySql.Data.MySqlClient.MySqlException
                        MsgBox(myerror.Message.ToString)
                        Form1.gestion_de_error(myerror.Message.ToString)
                        Exit Sub
                    End Try
                    'Preparamos la query
                    Dim mimandoq As String

                    mimandoq = "DELETE FROM OFERTAS WHERE id = @id;"
                    'Abrimos la conexion y a ejecutar la query
                    Dim mimando As MySqlCommand = New MySqlCommand
                    mimando.CommandText = mimandoq
                    mimando.CommandType = CommandType.Text
                    mimando.Connection = Form1.dbCon
                    mimando.Parameters.AddWithValue("@id", id_o.Text)
                    Try
                        mimando.ExecuteNonQuery()
                        MsgBox("Oferta Eliminada")
                    Catch
                        MsgBox("No se pudo eliminar la Oferta")
                    End Try
                    'Cerramos conexion a la BBDD

                    'Actualizamos el grid
                    Form1.showgrid_OFERTAS()
                    Form1.dbCon.Close()

                    Me.Hide()
                Else
                    Exit Sub
                End If
        End Select
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Both prices are forced to "0" when empty so the save never works from blank price
        ' fields.
        If pco1.Text = "" Then
            pco1.Text = "0"
        End If
        If pso1.Text = "" Then
            pso1.Text = "0"
        End If
        Form1.Modificar_OFerta()
        Form1.showgrid_OFERTAS()
        Me.Hide()
    End Sub

    Private Sub mod_oferta_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
