' Prints a paged list of every member with their balance and gift balance, as a PrintPage handler
' on the TPV form. Each page draws a header in the language picked by My.Settings.idioma. It then
' reopens the shared Form1 connection, reruns the same SELECT over CLIENTES and draws rows
' starting from the first one not yet printed. The count in saldos_impresos links the pages: it is
' set when a page fills up and reset to zero after the last page, so the next print starts again
' at the first member. The connection is closed again at the end of every page.
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports System.Data
Imports System.Drawing
Imports System.String
Imports System
Imports LANMETO.TicketClass
Imports System.Drawing.Printing

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>Rows of the member list already printed on earlier pages of the same print.</summary>
    Private saldos_impresos As Integer

    ''' <summary>
    ''' Draws one page of the member list. A row that would start below the bottom margin is left
    ''' for a further page, which repeats the header and goes on with the rows not yet printed.
    ''' </summary>
    Private Sub prt_listado_CLIENTES(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        ' Vertical position for everything below the fixed header. The header lines themselves sit
        ' at fixed offsets from 35 to 125, whatever the page margins are.
        Dim y As Integer
        ' PRINT CABEZERA
        Dim yPos As Single
        yPos = e.MarginBounds.Top
        Dim leftMargin As Single = e.MarginBounds.Left
        Dim printFont As Font
        Dim pageHeader As System.Drawing.Font = New Font("Arial", 8, FontStyle.Regular)
        Dim stringSize As Single
        Dim CABEZA As String

        ' A value of "1" gives Spanish, "2" French and "3" English. Any other value falls back to
        ' the Spanish text.
        Select Case My.Settings.idioma
            Case "1"
                CABEZA = "Listado de Usuarios y saldos"
            Case "2"
                CABEZA = "Liste des membres et des soldes"
            Case "3"
                CABEZA = "List of Members and balances"
            Case Else
                CABEZA = "Listado de Usuarios y saldos"
        End Select

        printFont = pageHeader
        stringSize = printFont.GetHeight(e.Graphics)
        Dim pageFooter As System.Drawing.Font = New Font("Arial", 9, FontStyle.Bold)
        Dim pageFooter_extra As System.Drawing.Font = New Font("Arial", 5, FontStyle.Regular)
        ' The title is drawn at a fixed point (10, 20) in the bold 9-point font, not relative to
        ' MarginBounds.
        e.Graphics.DrawString(CABEZA, pageFooter, Brushes.Black, 10, 20)

        yPos += pageFooter.GetHeight(e.Graphics)
        yPos += stringSize

        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Local Nº " & Nlocal.Text & " - TPV Nº " & Ntpv.Text, printFont, Brushes.Black, 10, 35)
                yPos += stringSize
                e.Graphics.DrawString("Fecha = " & Now.ToString, printFont, Brushes.Black, 10, 50)
                yPos += stringSize
                e.Graphics.DrawString("EMPRESA = " & nempresa.Text, printFont, Brushes.Black, 10, 65)
                yPos += stringSize
                e.Graphics.DrawString("NIF = " & nif.Text, printFont, Brushes.Black, 10, 80)
                yPos += stringSize
                e.Graphics.DrawString(direccion.Text, printFont, Brushes.Black, 10, 95)
                yPos += stringSize
                e.Graphics.DrawString("Telefono = " & telefono.Text, printFont, Brushes.Black, 10, 110)
                yPos += stringSize
                e.Graphics.DrawString("Realizado por = " & Nvend.Text, printFont, Brushes.Black, 10, 125)
                ' Trace of y: it goes from 125 to 140 for the timestamp line, then to 155 for the
                ' column headings. The step after the Select brings it to 170, where the first
                ' member row is drawn.
                y = 125
                y = y + 15
                e.Graphics.DrawString(Now.ToString, printFont, Brushes.Black, 10, y)
                y = y + 15
                ' The heading x positions 10, 30, 170 and 200 match the ones used for each data
                ' row, so the headings line up with their values.
                e.Graphics.DrawString("ID", pageFooter_extra, Brushes.Black, 10, y)
                ' Mid keeps at most 30 characters. This heading is shorter than that, so it is
                ' drawn whole.
                e.Graphics.DrawString(Mid("Nombre y Apellidos", 1, 30), pageFooter_extra, Brushes.Black, 30, y)
                e.Graphics.DrawString("Saldo", pageFooter_extra, Brushes.Black, 170, y)
                e.Graphics.DrawString("S. Reg.", pageFooter_extra, Brushes.Black, 200, y)
            Case "2"
                e.Graphics.DrawString("Local: " & Nlocal.Text & " - POS: " & Ntpv.Text, printFont, Brushes.Black, 10, 35)
                yPos += stringSize
                e.Graphics.DrawString("Date: " & Now.ToString, printFont, Brushes.Black, 10, 50)
                yPos += stringSize
                e.Graphics.DrawString("Société:" & nempresa.Text, printFont, Brushes.Black, 10, 65)
                yPos += stringSize
                e.Graphics.DrawString("Document d'identité: " & nif.Text, printFont, Brushes.Black, 10, 80)
                yPos += stringSize
                e.Graphics.DrawString(direccion.Text, printFont, Brushes.Black, 10, 95)
                yPos += stringSize
                e.Graphics.DrawString("Telephone: " & telefono.Text, printFont, Brushes.Black, 10, 110)
                yPos += stringSize
                e.Graphics.DrawString("Réalisé par: " & Nvend.Text, printFont, Brushes.Black, 10, 125)

                y = 125
                y = y + 15
                e.Graphics.DrawString(Now.ToString, printFont, Brushes.Black, 10, y)
                y = y + 15
                e.Graphics.DrawString("ID", pageFooter_extra, Brushes.Black, 10, y)
                e.Graphics.DrawString(Mid("Nom et Prénom", 1, 30), pageFooter_extra, Brushes.Black, 30, y)
                e.Graphics.DrawString("Saldo", pageFooter_extra, Brushes.Black, 170, y)
                e.Graphics.DrawString("S. Reg.", pageFooter_extra, Brushes.Black, 200, y)
            Case "3"
                e.Graphics.DrawString("Shop No." & Nlocal.Text & " - TPV No." & Ntpv.Text, printFont, Brushes.Black, 10, 35)
                yPos += stringSize
                e.Graphics.DrawString("Date: " & Now.ToString, printFont, Brushes.Black, 10, 50)
                yPos += stringSize
                e.Graphics.DrawString("Company: " & nempresa.Text, printFont, Brushes.Black, 10, 65)
                yPos += stringSize
                e.Graphics.DrawString("Identify Card: " & nif.Text, printFont, Brushes.Black, 10, 80)
                yPos += stringSize
                e.Graphics.DrawString(direccion.Text, printFont, Brushes.Black, 10, 95)
                yPos += stringSize
                e.Graphics.DrawString("Phone: " & telefono.Text, printFont, Brushes.Black, 10, 110)
                yPos += stringSize
                e.Graphics.DrawString("Made by: " & Nvend.Text, printFont, Brushes.Black, 10, 125)
                y = 125
                y = y + 15
                e.Graphics.DrawString(Now.ToString, printFont, Brushes.Black, 10, y)
                y = y + 15
                e.Graphics.DrawString("ID ", pageFooter_extra, Brushes.Black, 10, y)
                e.Graphics.DrawString(Mid("Full Name ", 1, 30), pageFooter_extra, Brushes.Black, 30, y)
                e.Graphics.DrawString("Saldo", pageFooter_extra, Brushes.Black, 170, y)
                e.Graphics.DrawString("S. Reg.", pageFooter_extra, Brushes.Black, 200, y)

            Case Else
                e.Graphics.DrawString("Local Nº " & Nlocal.Text & " - TPV Nº " & Ntpv.Text, printFont, Brushes.Black, 10, 35)
                yPos += stringSize
                e.Graphics.DrawString("Fecha = " & Now.ToString, printFont, Brushes.Black, 10, 50)
                yPos += stringSize
                e.Graphics.DrawString("EMPRESA = " & nempresa.Text, printFont, Brushes.Black, 10, 65)
                yPos += stringSize
                e.Graphics.DrawString("NIF = " & nif.Text, printFont, Brushes.Black, 10, 80)
                yPos += stringSize
                e.Graphics.DrawString(direccion.Text, printFont, Brushes.Black, 10, 95)
                yPos += stringSize
                e.Graphics.DrawString("Telefono = " & telefono.Text, printFont, Brushes.Black, 10, 110)
                yPos += stringSize
                e.Graphics.DrawString("Realizado por = " & Nvend.Text, printFont, Brushes.Black, 10, 125)
                y = 125
                y = y + 15
                e.Graphics.DrawString(Now.ToString, printFont, Brushes.Black, 10, y)
                y = y + 15
                e.Graphics.DrawString("ID", pageFooter_extra, Brushes.Black, 10, y)
                e.Graphics.DrawString(Mid("Nombre y Apellidos", 1, 30), pageFooter_extra, Brushes.Black, 30, y)
                e.Graphics.DrawString("Saldo", pageFooter_extra, Brushes.Black, 170, y)
                e.Graphics.DrawString("S. Reg.", pageFooter_extra, Brushes.Black, 200, y)

        End Select

        ' Every language branch leaves y at 155, so member rows always start at 170.
        y = y + 15

        ' The connection is closed and then opened again on every page. Any failure to open,
        ' including a connection object that does not exist yet, falls back to Form1.Conexion().
        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Try

        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
        End Try

        ' BUSCAMOS EN MYSQL
        Dim tabla_consulta As String
        tabla_consulta = "CLIENTES"

        Dim mySqlCommand As New MySqlCommand
        Dim mySqlCommand2 As New MySqlCommand

        ' establecer la conexión
        mySqlCommand.Connection = Form1.dbCon

        ' The query has no ORDER BY. The count-based skip on later pages relies on each rerun
        ' returning the rows in the same order. A member added or removed between pages shifts
        ' which rows count as already printed.
        mySqlCommand.CommandText = "SELECT id,nombre,apellidos,saldo,saldo_regalo " _
            & "FROM " & tabla_consulta & ";"
        mySqlCommand.CommandType = CommandType.Text

        ' Ejecutamos la consulta a través de un datareader
        Try

        Catch ex As MySqlException
            MsgBox(ex.Message.ToString)
            Form1.insertar_notificacion(" Error " & ex.Message.ToString)
            Form1.gestion_de_error(ex.Message.ToString)
        End Try
        Dim myData As MySqlDataReader = Nothing
        ' ExecuteReader has no Catch here, so a query error propagates out of this print
        ' handler after the Finally below has closed the reader and the connection.
        Dim font_body As System.Drawing.Font = pageFooter_extra
        Dim fila As Integer = 0
        Dim mas_paginas As Boolean = False
        Try
            myData = mySqlCommand.ExecuteReader
            'Recorremos el resultado de la consulta
            While myData.Read
                ' Rows printed on earlier pages are skipped; one that would start past the bottom
                ' margin waits for the next page.
                fila = fila + 1
                If fila <= saldos_impresos Then Continue While
                ' The margin check runs before the row is drawn, so a row may start just above the
                ' bottom margin. For example, with MarginBounds.Bottom at 1069, rows 1 to 90 are
                ' drawn at 170 to 1060. Row 91 would start at 1070, so it ends the page.
                If y >= e.MarginBounds.Bottom Then
                    ' The current row was read but not drawn, so only fila − 1 rows count as
                    ' printed. In the example above, saldos_impresos becomes 90 and row 91 opens
                    ' the next page.
                    saldos_impresos = fila - 1
                    mas_paginas = True
                    Exit While
                End If
                e.Graphics.DrawString(myData("id"), font_body, Brushes.Black, 10, y)

                ' Name and surname are joined with a space and cut to 50 characters.
                e.Graphics.DrawString(Mid(myData("nombre") & " " & myData("apellidos"), 1, 50), font_body, Brushes.Black, 30, y)

                ' Both balances are drawn as the reader returns them, with no number formatting
                ' applied here.
                e.Graphics.DrawString(myData("saldo"), font_body, Brushes.Black, 170, y)
                e.Graphics.DrawString(myData("saldo_regalo"), font_body, Brushes.Black, 200, y)
                ' Rows are 10 apart, so with n members on a page the last row sits at 170 + 10 × (n − 1).
                y = y + 10

            End While
        Finally
            If myData IsNot Nothing Then
                myData.Close()
            End If

            ' Closing here pairs with the reopen at the top of the handler, which runs again on
            ' the next page.
            Form1.dbCon.Close()
        End Try
        y = y + 10
        e.Graphics.DrawString("D-TPV " & Form1.ver.Text, font_body, Brushes.Black, 10, y)
        y = y + 15
        e.Graphics.DrawString(EMPRESA.nempresa.Text, font_body, Brushes.Black, 10, y)
        y = y + 10
        y = y + 10
        e.Graphics.DrawString("Contoso Biometry - www.contoso.example", font_body, Brushes.Black, 8, y)
        y = y + 150
        e.Graphics.DrawString(".", font_body, Brushes.Black, 10, y)
        y = y + 10

        ' When this is True, the print engine calls this handler again for another page, which
        ' redraws the header and carries on from saldos_impresos.
        e.HasMorePages = mas_paginas
        ' Reset only after the final page, so a later print of the list starts again at the first
        ' member.
        If Not mas_paginas Then saldos_impresos = 0
        ' printFont and font_body refer to the same objects as pageHeader and pageFooter_extra.
        ' These three calls therefore release every font this handler created.
        pageHeader.Dispose()
        pageFooter.Dispose()
        pageFooter_extra.Dispose()
    End Sub

End Class
