Imports MySql.Data.MySqlClient
Imports System.Data.OleDb


Partial Public Class etiquetas
    Inherits System.Windows.Forms.Form

#Region " Printing Code Example "

    ''' <summary>
    ''' Prints the article at valor(id_valor) and moves to the next index, so each call of this page
    ''' handler prints one article on one page.
    ''' </summary>
    Private Sub prt_PrintPage2554(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim Top As Single = e.MarginBounds.Top
        Dim Left As Single = e.MarginBounds.Left
        Dim fuente As New System.Drawing.Font("Arial", 6, FontStyle.Regular)
        Dim fuente3 As New System.Drawing.Font("Arial", 9, FontStyle.Bold)
        Dim fuente4 As New System.Drawing.Font("Arial", 10, FontStyle.Bold)
        Dim fuente5 As New System.Drawing.Font("Arial", 16, FontStyle.Bold)
        Dim fuente_bar As New System.Drawing.Font("ean-13", 24, FontStyle.Regular)
        Dim derecha, abajo As Integer

        derecha = Int(m_izq.Text)
        abajo = Int(M_sup.Text)

        Try
            ' An index past the end of valor throws and jumps to salir. With VB string comparison
            ' an empty entry also equals Nothing, so it stops printing too.
            If valor(id_valor) <> Nothing Then
            Else
                GoTo salir
            End If
        Catch
            GoTo salir
        End Try

        ' Closes an open connection before reopening it, since Open fails on a connection that is
        ' already open. A connection not made yet is made first.
        If Form1.dbCon Is Nothing Then
            Form1.Conexion()
        Else
            Form1.dbCon.Close()
        End If

        Dim conexion_ok As Boolean

        Try
            Form1.dbCon.Open()
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
            conexion_ok = False
            e.Cancel = True
            GoTo salir
        End Try

        Dim loc_tabla As String = "ARTICULOS"
        Dim Com As New MySqlCommand
        Dim Com1 As New MySqlCommand
        Com.Connection = Form1.dbCon
        Com.CommandText = "SELECT * FROM " & loc_tabla & " where id = @id;"
        ' The id goes in as a parameter rather than being joined into the SQL text.
        Com.Parameters.AddWithValue("@id", valor(id_valor))
        Com.CommandType = CommandType.Text
        Dim Reader As IDataReader
        Try
            Reader = Com.ExecuteReader()
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
            Form1.dbCon.Close()
            e.Cancel = True
            GoTo salir
        End Try

        Try
        While Reader.Read

            e.Graphics.DrawString(Mid(Reader("descripcion"), 1, 30), fuente4, Brushes.Black, derecha, abajo)

            ' Codes longer than 13 characters print no barcode and only move down by the label
            ' gap. Exactly 13 prints as EAN-13, and shorter codes print as Code 128.
            If Len(Reader("codigo_de_barras")) > 13 Then
                abajo = abajo + Int(seo_entr_eti.Text)
            Else
                If Len(Reader("codigo_de_barras")) = 13 Then
                    Call CreateEan13(Reader("codigo_de_barras"))
                    ean13.Scale = Convert.ToSingle(Convert.ToDecimal("1"))
                    ean13.DrawEan13Barcode(e.Graphics, New Point(derecha + 45, abajo + 20))
                Else

                    Dim BC128 As New BarCode128
                    Dim tipo_codigo As BarCode128.eTipoDeCódigo128

                    BC128.GenerarBarrasImpresora _
                        (Reader("codigo_de_barras"), tipo_codigo, -1, 2, 10, 250, False, "System", 4)


                    'Dibujar código de barras

                    'Posición y alto del código de barras
                    Dim alto_cod_bar As Integer

                    'Alto de las barrras
                    alto_cod_bar = 32

                    Dim altura = 1

                    'Obtenemos la posición en el eje X
                    Dim posic_x_cod_bar As Integer = abajo + 25

                    'Obtenemos la posición en el eje Y
                    Dim posic_y_cod_bar As Single = derecha + 30

                    Dim x As Single = posic_y_cod_bar

                    ' Elegimos el color para el código dentro de la etiqueta.
                    Dim borrar As New Pen(Color.White, 1)
                    Dim pintar As New Pen(Color.Black, 1)

                    Dim w As Short

                    Dim b, z As Short
                    ' Each digit of tomate is a width in one-unit lines. Odd positions draw black
                    ' bars and even positions draw white spaces, so "2131" draws 2 black, 1 white,
                    ' 3 black and 1 white, 7 units in all.
                    For b = 1 To Len(tomate) Step 1
                        ' Variable que va a contener el valor numérico de cada dígito del código.
                        z = Val(Mid(tomate, b, 1))
                        For w = 1 To z Step 1
                            If b Mod 2 = 0 Then
                                ' Si la posición es par va a dibujar una línea de color blanco para simular un espacio.
                                e.Graphics.DrawLine(borrar, x, posic_x_cod_bar, x, posic_x_cod_bar + alto_cod_bar)
                            Else
                                ' Si la posición es impar va a dibujar una línea de color negro para simular una barra.
                                e.Graphics.DrawLine(pintar, x, posic_x_cod_bar, x, posic_x_cod_bar + alto_cod_bar)
                            End If
                            ' La posición en el eje x se incrementara tantos puntos como indique la variable.
                            x = x + altura
                        Next
                    Next

                    borrar.Dispose()
                    pintar.Dispose()

                    e.Graphics.DrawString(Reader("codigo_de_barras"), fuente, Brushes.Black, derecha + 35, abajo + 60)


                End If
            End If

            Dim cad_precio As String

            Try
                ' A price in valor_P_o overrides pc1. A missing, empty or unconvertible entry
                ' falls back to pc1.
                If valor_P_o(id_valor) <> Nothing Then

                    cad_precio = Math.Round(CDbl(valor_P_o(id_valor)), 2)
                Else

                    cad_precio = Math.Round(CDbl(Reader("pc1")), 2)
                End If

            Catch ex As Exception

                cad_precio = Math.Round(CDbl(Reader("pc1")), 2)
            End Try
            cad_precio = Replace(cad_precio, ".", ",")


            Dim i1 As Integer = 0
            Dim car As String = ""
            Dim yyy As Integer = 0
            Dim orden As Integer = 0
            Dim encontrado_coma As Boolean = False
            Dim cadena As String = ""

            yyy = Len(cad_precio)


            ' Counts the comma and every character after it. "12,5" gives 2 and becomes "12,50",
            ' and "12" gives 0 and becomes "12,00". A "." written by the current culture has been
            ' turned into a comma above.
            For i1 = 1 To yyy Step 1
                car = Mid(cad_precio, i1, 1)
                If car = "," Or encontrado_coma = True Then
                    If car <> "" And car <> " " Then
                        orden = orden + 1

                        encontrado_coma = True

                        cadena = cadena & car
                    End If

                End If

            Next

            If orden = 2 Then
                cad_precio = cad_precio & "0"
            End If
            If orden = 1 Then
                cad_precio = cad_precio & "00"
            End If
            If orden = 0 Then
                cad_precio = cad_precio & ",00"
            End If

            Dim posic_x3 As Integer
            ' Each extra character moves the price 2 units left, as in "1,50" at 78 and "12,50" at
            ' 76. Lengths outside 4 to 8 leave it at 0.
            Select Case Len(cad_precio)
                Case 4
                    posic_x3 = 78
                Case 5
                    posic_x3 = 76
                Case 6
                    posic_x3 = 74
                Case 7
                    posic_x3 = 72
                Case 8
                    posic_x3 = 70
            End Select
            e.Graphics.DrawString(cad_precio & " " & Form1.simbolo_moneda.Text, fuente5, Brushes.Black, derecha + posic_x3, abajo + 70)


            abajo = abajo + Int(seo_entr_eti.Text)

            abajo = abajo + 15

        End While
        Catch errorLectura As Exception
            MsgBox(errorLectura.Message.ToString)
            Form1.gestion_de_error(errorLectura.Message.ToString)
        Finally
            Reader.Close()

            Form1.dbCon.Close()
        End Try

        ' Advances only after a printed article, so salir checks the next entry to decide
        ' HasMorePages.
        id_valor = id_valor + 1
salir:
        Try
            If valor(id_valor) <> Nothing Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
            End If
        Catch
            e.HasMorePages = False
        End Try

        fuente.Dispose()
        fuente3.Dispose()
        fuente4.Dispose()
        fuente5.Dispose()
        fuente_bar.Dispose()

    End Sub

#End Region

End Class
