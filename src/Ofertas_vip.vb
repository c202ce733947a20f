''' <summary>
''' Adds a VIP offer to the sale in TPV. The quantity is stepped with sigart and antart. Confirming
''' multiplies the offer price, the normal price and the point values by that quantity and adds the
''' points to TPV's running totals. It also appends an offer record, copies the customer shown in
''' Buscar_Cliente_MelroTro into TPV and adds one sale line. Both confirming and cancelling reset
''' the quantity to 1 and disable antart before hiding, so the form reopens ready for reuse.
''' </summary>
Public Class Ofertas_vip

    Private Sub OFERTAS_vip_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub

  
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
       
        cantidad.Text = "1"
        antart.Enabled = False

        Me.Hide()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'Calculos
        Dim precio_oferta_bueno As String = Int(cantidad.Text) * precio_oferta.Text
        precio_oferta_bueno = Form1.poner_ceros_importes(precio_oferta_bueno)
        Dim precio_normal_bueno As String = Int(cantidad.Text) * precio_normal.Text
        precio_normal_bueno = Form1.poner_ceros_importes(precio_normal_bueno)
        Dim vipis_total As String = Int(cantidad.Text) * vipis.Text
        Dim cardis_total As String = Int(cantidad.Text) * cardis.Text
        Dim des As String
        ' The tax type is looked up in Form1.tipo_iva_indice at the default setting plus one.
        Dim tipo_iva As String = Form1.tipo_iva_indice(CInt(My.Settings.iva_defecto) + 1)

       
        If simbolo.Text = "%" Then
            des = descuento.Text
        Else

            ' Without a "%" symbol, the discount percentage is taken from the two prices: offer 7,50 over
            ' normal 10,00 gives 25.
            des = 100 - (100 * precio_oferta.Text) / precio_normal.Text
        End If


        TPV.L_vipis.Text = Int(TPV.L_vipis.Text) + Int(vipis_total)
        TPV.l_cardis.Text = Int(TPV.l_cardis.Text) + Int(cardis_total)


        ' Each confirmation appends its own element, so adding the same offer twice gives two
        ' entries rather than a summed quantity.
        TPV.l_ofertas_Cantidades.Text = TPV.l_ofertas_Cantidades.Text & " <oferta> <id_oferta>" & id.Text & "</id_oferta> <cantidad>" & cantidad.Text & "</cantidad> </oferta> "


        TPV.L_ID_USU_VIPIS.Text = Buscar_Cliente_MelroTro.n_tarjeta.Text
        TPV.l_Nombre_Apellidos_VIPIS.Text = Buscar_Cliente_MelroTro.nombre.Text & " " & Buscar_Cliente_MelroTro.apellidos.Text
        TPV.l_ant_cardis.Text = Buscar_Cliente_MelroTro.cardis.Text
        TPV.l_ant_vipis.Text = Buscar_Cliente_MelroTro.vipis.Text

        TPV.añadir_linea("VOC-" & id.Text, titulo_1.Text, cantidad.Text, precio_oferta_bueno, "0", tipo_iva, "0", des, precio_normal_bueno, "0", "0", "0", "0", "0")

        cantidad.Text = "1"
        antart.Enabled = False
        Me.Hide()
    End Sub

    Private Sub sigart_Click(sender As Object, e As EventArgs) Handles sigart.Click
        cantidad.Text = Int(cantidad.Text) + 1
        antart.Enabled = True
    End Sub

    Private Sub antart_Click(sender As Object, e As EventArgs) Handles antart.Click
        cantidad.Text = Int(cantidad.Text) - 1
        ' Disabling at 1 keeps these buttons from taking the quantity below 1.
        If cantidad.Text = "1" Then antart.Enabled = False
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
