' Lets an operator spend a customer's points on an article. A card value in tarjeta identifies the
' customer through Form1. Whatever fills puntos is mirrored into pd, a row picked in DataGrid3
' loads the article's point cost into cpart, and the keypad edits the quantity in nart. Each
' change to cpart, nart or pd recomputes the total cost tcp and the remainder pr, and the sign of
' pr decides whether Button16 may confirm. Confirming passes the customer id to
' Form1.anotar_Canjeo, clears the fields and hides the window; all database reads share the
' connection Form1.dbCon.
Imports System.Data
Imports MySql.Data.MySqlClient

Public Class canjeO_puntos
    ''' <summary>
    ''' Delegates to Form1.showgridart_Canjeo on every company selection change; nothing here reads
    ''' the selected value itself.
    ''' </summary>
    Private Sub nEMPRESA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nempresa.SelectedIndexChanged
        Form1.showgridart_Canjeo()
    End Sub
    ''' <summary>
    ''' Puts every customer and calculation field back to its starting value when the form closes.
    ''' Button1_Click and Button16_Click hide the form instead of closing it, so they repeat this
    ''' reset; keep the three lists in step when adding a field.
    ''' </summary>
    Private Sub Canjeo_PUNTOS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        nombre.Text = ""
        apellidos.Text = ""
        socio.Text = ""
        ids.Text = ""
        tarjeta.Text = ""
        puntos.Text = "0"
        tcp.Text = "0"
        pr.Text = "0"
        pd.Text = "0"
        nart.Text = "1"

    End Sub

    Private Sub Canjeo_PUNTOS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Sets the prompt on entrdat from My.Settings.idioma ("1", "2" or "3"; any other value falls
    ''' back to the "1" text). It then calls entrdat.entdatos with the tarjeta box, this form and
    ''' the value 2, and the card value that reaches tarjeta drives tarjeta_TextChanged.
    ''' </summary>
    Public Sub ident_tarj()
        Select Case My.Settings.idioma
            Case "1"
                entrdat.Label1.Text = "IDENTIFICACION DE CLIENTE- Pase la Tarjeta o teclee su numero"
            Case "2"
                entrdat.Label1.Text = "Customer ID - glisser la carte ou clé de votre numéro"
            Case "3"
                entrdat.Label1.Text = "Customer ID-swipe the card or key in your number"
            Case Else
                entrdat.Label1.Text = "IDENTIFICACION DE CLIENTE- Pase la Tarjeta o teclee su numero"
        End Select
        entrdat.entdatos(tarjeta, Me, 2)

    End Sub
   
    ''' <summary>
    ''' Cancel path: clears the same fields as FormClosing and hides the form without passing
    ''' anything to Form1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        puntos.Text = "0"
        nombre.Text = ""
        apellidos.Text = ""
        socio.Text = ""
        ids.Text = ""
        tarjeta.Text = ""
        tcp.Text = "0"
        pr.Text = "0"
        pd.Text = "0"
        nart.Text = "1"

        Me.Hide()
    End Sub
    Private Sub ids_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ids.Click

    End Sub

    Private Sub ids_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ids.TextChanged


    End Sub

    ''' <summary>
    ''' Keypad digits append to whatever nart already holds. After a reset nart is "1", so pressing
    ''' 3 gives "13" unless the operator first deletes with Button13; each append fires
    ''' nart_TextChanged and recomputes the totals.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        nart.Text = nart.Text + "1"
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        nart.Text = nart.Text + "2"
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        nart.Text = nart.Text + "3"
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        nart.Text = nart.Text + "4"
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        nart.Text = nart.Text + "5"
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        nart.Text = nart.Text + "6"
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        nart.Text = nart.Text + "7"
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        nart.Text = nart.Text + "8"
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        nart.Text = nart.Text + "9"
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        nart.Text = nart.Text + "0"
    End Sub

    ''' <summary>
    ''' Appends a comma. Whether text such as "2," converts depends on how Int parses it, and when
    ''' conversion fails the recompute handlers leave tcp and pr as they were.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        nart.Text = nart.Text + ","
    End Sub

    ''' <summary>
    ''' Backspace: drops the last character of nart, and the length check keeps Mid from getting a
    ''' negative length on an empty box. Example: "125" becomes "12"; deleting the last digit leaves
    ''' "", which the recompute handlers cannot convert.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim ncar As Integer
        ncar = Len(nart.Text)
        If ncar = 0 Then
            Exit Sub
        End If
        nart.Text = Mid(nart.Text, 1, ncar - 1)
    End Sub
    ''' <summary>
    ''' Passes each typed key through SoloNumeros; a result of 0 marks the key as handled so it
    ''' never reaches nart.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nart.KeyPress

        Dim keyAscii As Short = Asc(e.KeyChar)
        keyAscii = SoloNumeros(keyAscii)
        If keyAscii = 0 Then e.Handled = True

    End Sub
    ''' <summary>
    ''' Button14 and Button15 only hide and show GroupBox1.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        GroupBox1.Visible = False
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        GroupBox1.Visible = True
    End Sub

    ''' <summary>
    ''' Total cost is unit cost times quantity, and the remainder is available points minus that
    ''' total. tcp must be written first because pr reads tcp.Text. Example: cpart 50, nart 3 and pd
    ''' 200 give tcp 150 and pr 50; with nart 5 they give tcp 250 and pr -50. Any conversion
    ''' failure, such as an empty box, is swallowed and leaves both results unchanged.
    ''' </summary>
    Private Sub cpart_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpart.TextChanged
        Try
            tcp.Text = Int(cpart.Text) * Int(nart.Text)
            pr.Text = Int(pd.Text) - Int(tcp.Text)
        Catch
        End Try

    End Sub

    Private Sub puntos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles puntos.Click

    End Sub

    ''' <summary>
    ''' Copies the points into pd, whose own TextChanged handler then recomputes tcp and pr.
    ''' </summary>
    Private Sub puntos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles puntos.TextChanged
        pd.Text = puntos.Text

    End Sub

    ''' <summary>
    ''' Same calculation as cpart_TextChanged, run when the quantity changes.
    ''' </summary>
    Private Sub nart_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nart.TextChanged
        Try
            tcp.Text = Int(cpart.Text) * Int(nart.Text)
            pr.Text = Int(pd.Text) - Int(tcp.Text)
        Catch
        End Try
    End Sub

    Private Sub pd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pd.Click

    End Sub

    ''' <summary>
    ''' Same calculation again, run when the available points change, including through
    ''' puntos_TextChanged.
    ''' </summary>
    Private Sub pd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pd.TextChanged
        Try
            tcp.Text = Int(cpart.Text) * Int(nart.Text)
            pr.Text = Int(pd.Text) - Int(tcp.Text)
        Catch
        End Try

    End Sub

    Private Sub pr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pr.Click

    End Sub

    ''' <summary>
    ''' Val reads a leading number and gives 0 for text it cannot read, so only a negative remainder
    ''' turns pr red and disables Button16; zero keeps it enabled. Example: pr -50 disables
    ''' confirming, pr 0 allows it.
    ''' </summary>
    Private Sub pr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pr.TextChanged
        If Val(pr.Text) < 0 Then
            pr.ForeColor = Color.Red
            Button16.Enabled = False
        Else
            pr.ForeColor = Color.Black
            Button16.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Confirm: does nothing unless ids holds a number, then passes the integer part of ids to
    ''' Form1.anotar_Canjeo.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If Not IsNumeric(ids.Text) Then Exit Sub
        Form1.anotar_Canjeo(Int(ids.Text))

        ' Disabled before the reset. Because pd and nart have TextChanged handlers, the reset can
        ' re-run the recompute with the article cost still in cpart, and pr_TextChanged then sets
        ' Button16 again from that result.
        Button16.Enabled = False
        puntos.Text = "0"
        nombre.Text = ""
        apellidos.Text = ""
        socio.Text = ""
        ids.Text = ""
        tarjeta.Text = ""
        tcp.Text = "0"
        pr.Text = "0"
        pd.Text = "0"
        nart.Text = "1"


        ' The form is hidden, not closed, so the FormClosing reset does not run on this path.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Loads the article of the clicked row, taking column 0 as its ID and sending it as a query
    ''' parameter. The shared connection is closed first so Open does not fail on a connection that
    ''' is already open. If several rows come back, the last one fills the fields; with none, the
    ''' fields keep their old values. Writing cpart triggers the recompute of tcp and pr.
    ''' </summary>
    Private Sub DataGrid3_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid3.CellClick
        Dim row As Integer = e.RowIndex
        If row >= 0 Then
            Dim valor As Object = DataGrid3.Rows(e.RowIndex).Cells(0).Value
            Dim bSuccess As Boolean = True
            If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()

            Form1.dbCon.Open()
            Dim dbC As New MySqlCommand
            dbC.Connection = Form1.dbCon

            dbC.CommandText = "SELECT * FROM `ARTICULOS_PUNTOS` WHERE `ID`=@id;"
            dbC.Parameters.AddWithValue("@id", Str(valor))
            dbC.CommandType = CommandType.Text
            Try

                Dim dbR As IDataReader = dbC.ExecuteReader
                While dbR.Read

                    Try

                        cart.Text = dbR.Item("ID")
                        dart.Text = dbR.Item("DESCRIPCION")
                        rart.Text = dbR.Item("REFERENCIA")
                        cpart.Text = dbR.Item("COSTE_PUNTOS")

                    Catch ex As Exception
                        ' A failed field assignment, such as a NULL column, shows the message. The
                        ' reader and connection are closed here because Return skips the Close at
                        ' the end.
                        MessageBox.Show(ex.Message)
                        dbR.Close()
                        Form1.dbCon.Close()
                        Return
                    End Try

                End While

            Catch ex As Exception
                ' Query errors clear the displayed article and disable Button16; the other three
                ' grid handlers swallow such errors and leave the fields as they were.
                MessageBox.Show(ex.Message)
                cart.Text = ""
                dart.Text = ""
                rart.Text = ""
                Button16.Enabled = False
            End Try
            Form1.dbCon.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same lookup as DataGrid3_CellClick. A click on cell content raises both CellContentClick and
    ''' CellClick, so one click can run the query twice.
    ''' </summary>
    Private Sub DataGrid3_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid3.CellContentClick
        Dim row As Integer = e.RowIndex
        If row >= 0 Then
            Dim valor As Object = DataGrid3.Rows(e.RowIndex).Cells(0).Value
            Dim bSuccess As Boolean = True
            If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()

            Form1.dbCon.Open()
            Dim dbC As New MySqlCommand
            dbC.Connection = Form1.dbCon

            dbC.CommandText = "SELECT * FROM `ARTICULOS_PUNTOS` WHERE `ID`=@id;"
            dbC.Parameters.AddWithValue("@id", Str(valor))
            dbC.CommandType = CommandType.Text
            Try

                Dim dbR As IDataReader = dbC.ExecuteReader
                While dbR.Read

                    Try

                        cart.Text = dbR.Item("ID")
                        dart.Text = dbR.Item("DESCRIPCION")
                        rart.Text = dbR.Item("REFERENCIA")
                        cpart.Text = dbR.Item("COSTE_PUNTOS")

                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                        dbR.Close()
                        Form1.dbCon.Close()
                        Return
                    End Try

                End While

            Catch
            End Try
            Form1.dbCon.Close()
        End If


    End Sub

    ''' <summary>
    ''' Same lookup for double-clicks on cell content; a double-click also raises the single-click
    ''' events first.
    ''' </summary>
    Private Sub DataGrid3_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid3.CellContentDoubleClick
        Dim row As Integer = e.RowIndex
        If row >= 0 Then
            Dim valor As Object = DataGrid3.Rows(e.RowIndex).Cells(0).Value
            Dim bSuccess As Boolean = True
            If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()

            Form1.dbCon.Open()
            Dim dbC As New MySqlCommand
            dbC.Connection = Form1.dbCon

            dbC.CommandText = "SELECT * FROM `ARTICULOS_PUNTOS` WHERE `ID`=@id;"
            dbC.Parameters.AddWithValue("@id", Str(valor))
            dbC.CommandType = CommandType.Text
            Try

                Dim dbR As IDataReader = dbC.ExecuteReader
                While dbR.Read

                    Try

                        cart.Text = dbR.Item("ID")
                        dart.Text = dbR.Item("DESCRIPCION")
                        rart.Text = dbR.Item("REFERENCIA")
                        cpart.Text = dbR.Item("COSTE_PUNTOS")

                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                        dbR.Close()
                        Form1.dbCon.Close()
                        Return
                    End Try

                End While

            Catch
            End Try
            Form1.dbCon.Close()
        End If

    End Sub

    ''' <summary>
    ''' Same lookup for double-clicks anywhere in a cell.
    ''' </summary>
    Private Sub DataGrid3_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid3.CellDoubleClick
        Dim row As Integer = e.RowIndex
        If row >= 0 Then
            Dim valor As Object = DataGrid3.Rows(e.RowIndex).Cells(0).Value
            Dim bSuccess As Boolean = True
            If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()

            Form1.dbCon.Open()
            Dim dbC As New MySqlCommand
            dbC.Connection = Form1.dbCon

            dbC.CommandText = "SELECT * FROM `ARTICULOS_PUNTOS` WHERE `ID`=@id;"
            dbC.Parameters.AddWithValue("@id", Str(valor))
            dbC.CommandType = CommandType.Text
            Try

                Dim dbR As IDataReader = dbC.ExecuteReader
                While dbR.Read

                    Try

                        cart.Text = dbR.Item("ID")
                        dart.Text = dbR.Item("DESCRIPCION")
                        rart.Text = dbR.Item("REFERENCIA")
                        cpart.Text = dbR.Item("COSTE_PUNTOS")

                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                        dbR.Close()
                        Form1.dbCon.Close()
                        Return
                    End Try

                End While

            Catch
            End Try
            Form1.dbCon.Close()
        End If

    End Sub

    ''' <summary>
    ''' Opens F_IDENT_CANJEO modally, so this window waits until that dialog closes.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        F_IDENT_CANJEO.ShowDialog()
    End Sub

    ''' <summary>
    ''' Replaces every typed character with Chr(0), so typing does not add text to tarjeta.
    ''' </summary>
    Private Sub tarjeta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tarjeta.KeyPress
        e.KeyChar = Chr(0)
    End Sub


    ''' <summary>
    ''' An empty card, as written by every reset in this form, is skipped, so clearing the box does
    ''' not start a customer lookup.
    ''' </summary>
    Private Sub tarjeta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tarjeta.TextChanged
        ' The card entered by ident_tarj identifies the customer; with the operation ident_CANJEO,
        ' Form1.CodeSearch fills this window.
        If tarjeta.Text <> "" Then Form1.identificacion_cliente_TARJETA(tarjeta.Text)
    End Sub
End Class
