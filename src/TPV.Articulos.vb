Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the article buttons art1..art39 with the articles of one family on the page in
    ''' Npagart: an article stands on a button through any of its ten places (familiaN, paginaN,
    ''' posicionN), its id going into the matching idartN label. Articles keep no subfamily column,
    ''' so a subfamily shows its family's articles.
    ''' </summary>
    Sub actualizar_ARTICULOS(ByVal familia As String, ByVal subfamilia As Boolean)
        id_fam = familia
        reset_ARTICULOS()
        If familia = "" Then Exit Sub
        Dim pagina As String = If(Npagart.Text = "", "1", Npagart.Text)
        Dim filas As DataTable
        Try
            filas = Form1.tabla_sql("SELECT * FROM ARTICULOS WHERE (familia = @p0 AND pagina = @p1) OR (familia2 = @p0 AND pagina2 = @p1) OR (familia3 = @p0 AND pagina3 = @p1)" &
                                 " OR (familia4 = @p0 AND pagina4 = @p1) OR (familia5 = @p0 AND pagina5 = @p1) OR (familia6 = @p0 AND pagina6 = @p1) OR (familia7 = @p0 AND pagina7 = @p1)" &
                                 " OR (familia8 = @p0 AND pagina8 = @p1) OR (familia9 = @p0 AND pagina9 = @p1) OR (familia10 = @p0 AND pagina10 = @p1)", familia, pagina)
        Catch ex As Exception
            Form1.gestion_de_error(ex.ToString)
            Exit Sub
        End Try
        For Each fila As DataRow In filas.Rows
            For k = 1 To 10
                Dim sufijo As String = If(k = 1, "", k.ToString)
                If fila("familia" & sufijo).ToString <> familia OrElse fila("pagina" & sufijo).ToString <> pagina Then Continue For
                Dim boton = Me.Controls.Find("art" & fila("posicion" & sufijo).ToString, True)
                Dim etiqueta = Me.Controls.Find("idart" & fila("posicion" & sufijo).ToString, True)
                If boton.Length = 0 OrElse etiqueta.Length = 0 Then Continue For
                boton(0).Text = fila("descripcion").ToString
                etiqueta(0).Text = fila("ID").ToString
                If Not IsDBNull(fila("imagen")) AndAlso TypeOf boton(0) Is ButtonBase Then
                    Try
                        Form1.Bytes_imagen(CType(fila("imagen"), Byte()), "Imagen", PictureBox1)
                        CType(boton(0), ButtonBase).Image = PictureBox1.Image
                    Catch
                    End Try
                End If
                boton(0).Visible = True
            Next
        Next
    End Sub

    ''' <summary>
    ''' Gives the sale the discount of the customer's type (CLIENTES.TIPO_CLIENTE holds the position
    ''' of the type in TIPO_CLIENTE's list) when it is larger than the discount already set.
    ''' </summary>
    Sub comprobar_TIPO_CLIENTE()
        If codcli.Text = "" Or codcli.Text = "0" Then Exit Sub
        Try
            Dim cliente As DataTable = Form1.tabla_sql("SELECT TIPO_CLIENTE FROM CLIENTES WHERE ID = @p0", codcli.Text)
            If cliente.Rows.Count = 0 Then Exit Sub
            Dim tipos As DataTable = Form1.tabla_sql("SELECT descuento FROM TIPO_CLIENTE ORDER BY ID")
            Dim indice As Integer = CInt(Val(cliente.Rows(0)("TIPO_CLIENTE").ToString))
            If indice < 0 Or indice >= tipos.Rows.Count Then Exit Sub
            Dim descuento As Double = Val(Replace(tipos.Rows(indice)("descuento").ToString, ",", "."))
            If descuento > Val(Replace(ndto.Text, ",", ".")) Then ndto.Text = descuento.ToString
        Catch ex As Exception
            Form1.gestion_de_error(ex.ToString)
        End Try
    End Sub

    ''' <summary>The ticket printed as an invoice with its tax bands: the invoice-ticket layout.</summary>
    Private Sub prt_PrintPage_ivas_fact(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        prt_PrintFactura_ticket(sender, e)
    End Sub

    ''' <summary>
    ''' Closes the ticket although the invoice this till requires was not made (the user chose to go
    ''' on, or has just made it): the usual closing, with the invoice requirement set aside once.
    ''' </summary>
    Public Sub forzar_cierre_ticket()
        Dim obligatoria As String = obli_factura.Text
        obli_factura.Text = "0"
        Try
            btn_cerrar_Ticket()
        Finally
            obli_factura.Text = obligatoria
        End Try
    End Sub
    ''' <summary>
    ''' The seller's card or number, typed into nt (Button7), is checked at once; nt is emptied
    ''' afterwards so that the same number typed again is checked again.
    ''' </summary>
    Private Sub nt_TextChanged(sender As Object, e As EventArgs) Handles nt.TextChanged
        If nt.Text = "" Then Exit Sub
        Try
            comprobacion()
        Finally
            nt.Text = ""
        End Try
    End Sub
End Class
