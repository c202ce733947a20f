<Collection("programa")>
Public Class Inicio

    <Fact>
    Sub El_programa_arranca_hasta_la_ventana_principal()
        Assert.True(Ui(Function() F.Form1.Visible))
        Assert.Equal("lanmeto", Ui(Function() F.Form1.nbd.Text))
        Assert.Equal(1L, Valor("SELECT 1"))
    End Sub

    <Fact>
    Sub MiFuncion_ejecuta_en_la_base_del_programa()
        Assert.Equal("0", Ui(Function() LANMETO.Module1.MiFuncion("UPDATE CONFIGURACION SET VALOR=VALOR WHERE 1=0")))
    End Sub

    <Fact>
    Sub Datcon_guarda_los_datos_de_conexion()
        Ui(Sub()
               F.Form1.DatosConexionToolStripMenuItem.PerformClick()
               F.datcon.rut.Text = "/tmp/huellas"
               F.datcon.Button1.PerformClick()
           End Sub)
        Assert.Equal("/tmp/huellas", Ui(Function() LANMETO.My.Settings.ruta_comp_servidor_principal))
        Assert.Equal("/tmp/huellas", Valor("SELECT VALOR FROM CONFIGURACION WHERE id='rut_hue_p.dp'"))
        Assert.Equal("lanmeto", Valor("SELECT VALOR FROM CONFIGURACION WHERE id='n_bd.dp'"))
        Assert.False(Ui(Function() F.datcon.Visible))
    End Sub

    <Fact>
    Sub Notificaciones_lista_lo_que_se_anoto()
        Dim texto = "prueba " & Guid.NewGuid().ToString
        Ui(Sub()
               F.Form1.insertar_notificacion(texto)
               F.Form1.NotificacionesToolStripMenuItem.PerformClick()
               F.NOTIFICACIONES.fechalistados1.Text = Today.ToString("yyyy-MM-dd")
               F.NOTIFICACIONES.fechalistados2.Text = Today.ToString("yyyy-MM-dd")
               F.NOTIFICACIONES.Button1.PerformClick()
           End Sub)
        Dim filas = Ui(Function() F.NOTIFICACIONES.DataGrid4.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells("notificacion").Value)).ToList())
        Assert.Contains(texto, filas)
    End Sub

    <Fact>
    Sub Un_importe_se_escribe_con_dos_decimales_y_coma()
        Assert.Equal("45,00", Ui(Function() F.Form1.poner_ceros_importes(45)))
        Assert.Equal("0,70", Ui(Function() F.Form1.poner_ceros_importes("0,7")))
    End Sub
    <Fact>
    Sub Una_ventana_modal_que_se_oculta_deja_activa_la_que_la_abrio()
        Ui(Sub() F.Form1.BeginInvoke(Sub() F.acerca.ShowDialog()))
        Esperar(500)
        Ui(Sub() F.acerca.Button31.PerformClick())
        Esperar(500)
        Assert.False(Ui(Function() F.acerca.Visible))
        Assert.True(Ui(Function() F.Form1.Enabled))
    End Sub
End Class
