Partial Class pantalla_bolsa_2
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.gr5_id_10 = New System.Windows.Forms.Label()
        Me.gr5_id_9 = New System.Windows.Forms.Label()
        Me.gr5_id_8 = New System.Windows.Forms.Label()
        Me.gr5_id_7 = New System.Windows.Forms.Label()
        Me.gr5_id_6 = New System.Windows.Forms.Label()
        Me.gr5_id_5 = New System.Windows.Forms.Label()
        Me.gr5_id_4 = New System.Windows.Forms.Label()
        Me.gr5_id_3 = New System.Windows.Forms.Label()
        Me.gr5_id_2 = New System.Windows.Forms.Label()
        Me.gr5_id_1 = New System.Windows.Forms.Label()
        Me.gr5_precio_10 = New System.Windows.Forms.Label()
        Me.gr5_precio_9 = New System.Windows.Forms.Label()
        Me.gr5_precio_8 = New System.Windows.Forms.Label()
        Me.gr5_precio_7 = New System.Windows.Forms.Label()
        Me.gr5_precio_6 = New System.Windows.Forms.Label()
        Me.gr5_precio_5 = New System.Windows.Forms.Label()
        Me.gr5_precio_4 = New System.Windows.Forms.Label()
        Me.gr5_precio_3 = New System.Windows.Forms.Label()
        Me.gr5_precio_2 = New System.Windows.Forms.Label()
        Me.gr5_precio_1 = New System.Windows.Forms.Label()
        Me.gr5_art10 = New System.Windows.Forms.Label()
        Me.gr5_art9 = New System.Windows.Forms.Label()
        Me.gr5_art8 = New System.Windows.Forms.Label()
        Me.gr5_art7 = New System.Windows.Forms.Label()
        Me.gr5_art6 = New System.Windows.Forms.Label()
        Me.gr5_art5 = New System.Windows.Forms.Label()
        Me.gr5_art4 = New System.Windows.Forms.Label()
        Me.gr5_art3 = New System.Windows.Forms.Label()
        Me.gr5_art2 = New System.Windows.Forms.Label()
        Me.gr5_art1 = New System.Windows.Forms.Label()
        Me.gr5_imp_sumar = New System.Windows.Forms.Label()
        Me.gr5_desc = New System.Windows.Forms.Label()
        Me.gr5_imagen = New System.Windows.Forms.PictureBox()
        Me.gr7_imp_sumar = New System.Windows.Forms.Label()
        Me.gr7_desc = New System.Windows.Forms.Label()
        Me.gr7_id_10 = New System.Windows.Forms.Label()
        Me.gr7_id_9 = New System.Windows.Forms.Label()
        Me.gr7_id_8 = New System.Windows.Forms.Label()
        Me.gr7_id_7 = New System.Windows.Forms.Label()
        Me.gr7_id_6 = New System.Windows.Forms.Label()
        Me.gr7_id_5 = New System.Windows.Forms.Label()
        Me.gr7_id_4 = New System.Windows.Forms.Label()
        Me.gr7_id_3 = New System.Windows.Forms.Label()
        Me.gr7_id_2 = New System.Windows.Forms.Label()
        Me.gr7_id_1 = New System.Windows.Forms.Label()
        Me.gr7_imagen = New System.Windows.Forms.PictureBox()
        Me.gr7_precio_10 = New System.Windows.Forms.Label()
        Me.gr7_precio_9 = New System.Windows.Forms.Label()
        Me.gr7_precio_8 = New System.Windows.Forms.Label()
        Me.gr7_precio_7 = New System.Windows.Forms.Label()
        Me.gr7_precio_6 = New System.Windows.Forms.Label()
        Me.gr4_art7 = New System.Windows.Forms.Label()
        Me.gr4_art5 = New System.Windows.Forms.Label()
        Me.gr4_art4 = New System.Windows.Forms.Label()
        Me.gr4_art3 = New System.Windows.Forms.Label()
        Me.gr4_art2 = New System.Windows.Forms.Label()
        Me.gr4_art1 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.gr8_id_10 = New System.Windows.Forms.Label()
        Me.gr8_id_9 = New System.Windows.Forms.Label()
        Me.gr8_id_8 = New System.Windows.Forms.Label()
        Me.gr8_id_7 = New System.Windows.Forms.Label()
        Me.gr8_id_6 = New System.Windows.Forms.Label()
        Me.gr8_id_5 = New System.Windows.Forms.Label()
        Me.gr8_id_4 = New System.Windows.Forms.Label()
        Me.gr8_id_3 = New System.Windows.Forms.Label()
        Me.gr8_id_2 = New System.Windows.Forms.Label()
        Me.gr8_id_1 = New System.Windows.Forms.Label()
        Me.gr8_precio_10 = New System.Windows.Forms.Label()
        Me.gr8_precio_9 = New System.Windows.Forms.Label()
        Me.gr8_precio_8 = New System.Windows.Forms.Label()
        Me.gr8_precio_7 = New System.Windows.Forms.Label()
        Me.gr8_precio_6 = New System.Windows.Forms.Label()
        Me.gr8_precio_5 = New System.Windows.Forms.Label()
        Me.gr8_precio_4 = New System.Windows.Forms.Label()
        Me.gr8_precio_3 = New System.Windows.Forms.Label()
        Me.gr8_precio_2 = New System.Windows.Forms.Label()
        Me.gr8_precio_1 = New System.Windows.Forms.Label()
        Me.gr8_art10 = New System.Windows.Forms.Label()
        Me.gr8_art9 = New System.Windows.Forms.Label()
        Me.gr8_art8 = New System.Windows.Forms.Label()
        Me.gr8_art7 = New System.Windows.Forms.Label()
        Me.gr8_art6 = New System.Windows.Forms.Label()
        Me.gr8_art5 = New System.Windows.Forms.Label()
        Me.gr8_art4 = New System.Windows.Forms.Label()
        Me.gr8_art3 = New System.Windows.Forms.Label()
        Me.gr8_art2 = New System.Windows.Forms.Label()
        Me.gr8_art1 = New System.Windows.Forms.Label()
        Me.gr8_imp_sumar = New System.Windows.Forms.Label()
        Me.gr8_desc = New System.Windows.Forms.Label()
        Me.gr8_imagen = New System.Windows.Forms.PictureBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.HORA_CRACK = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.gr7_precio_5 = New System.Windows.Forms.Label()
        Me.gr7_precio_4 = New System.Windows.Forms.Label()
        Me.gr7_precio_3 = New System.Windows.Forms.Label()
        Me.gr7_precio_2 = New System.Windows.Forms.Label()
        Me.gr7_precio_1 = New System.Windows.Forms.Label()
        Me.gr7_art10 = New System.Windows.Forms.Label()
        Me.gr7_art9 = New System.Windows.Forms.Label()
        Me.gr7_art8 = New System.Windows.Forms.Label()
        Me.gr7_art7 = New System.Windows.Forms.Label()
        Me.gr7_art6 = New System.Windows.Forms.Label()
        Me.gr7_art5 = New System.Windows.Forms.Label()
        Me.gr7_art4 = New System.Windows.Forms.Label()
        Me.gr7_art3 = New System.Windows.Forms.Label()
        Me.gr7_art2 = New System.Windows.Forms.Label()
        Me.gr7_art1 = New System.Windows.Forms.Label()
        Me.FECHA_HORA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.gr6_id_10 = New System.Windows.Forms.Label()
        Me.gr6_id_9 = New System.Windows.Forms.Label()
        Me.gr6_id_8 = New System.Windows.Forms.Label()
        Me.gr6_id_7 = New System.Windows.Forms.Label()
        Me.gr6_id_6 = New System.Windows.Forms.Label()
        Me.gr6_id_5 = New System.Windows.Forms.Label()
        Me.gr6_id_4 = New System.Windows.Forms.Label()
        Me.gr6_id_3 = New System.Windows.Forms.Label()
        Me.gr6_id_2 = New System.Windows.Forms.Label()
        Me.gr6_id_1 = New System.Windows.Forms.Label()
        Me.gr6_precio_10 = New System.Windows.Forms.Label()
        Me.gr6_precio_9 = New System.Windows.Forms.Label()
        Me.gr6_precio_8 = New System.Windows.Forms.Label()
        Me.gr6_precio_7 = New System.Windows.Forms.Label()
        Me.gr6_precio_6 = New System.Windows.Forms.Label()
        Me.gr6_precio_5 = New System.Windows.Forms.Label()
        Me.gr6_precio_4 = New System.Windows.Forms.Label()
        Me.gr6_precio_3 = New System.Windows.Forms.Label()
        Me.gr6_precio_2 = New System.Windows.Forms.Label()
        Me.gr6_precio_1 = New System.Windows.Forms.Label()
        Me.gr6_art10 = New System.Windows.Forms.Label()
        Me.gr6_art9 = New System.Windows.Forms.Label()
        Me.gr6_art8 = New System.Windows.Forms.Label()
        Me.gr6_art7 = New System.Windows.Forms.Label()
        Me.gr6_art6 = New System.Windows.Forms.Label()
        Me.gr6_art4 = New System.Windows.Forms.Label()
        Me.gr6_art3 = New System.Windows.Forms.Label()
        Me.gr6_art2 = New System.Windows.Forms.Label()
        Me.gr6_art1 = New System.Windows.Forms.Label()
        Me.gr6_imp_sumar = New System.Windows.Forms.Label()
        Me.gr6_desc = New System.Windows.Forms.Label()
        Me.gr6_imagen = New System.Windows.Forms.PictureBox()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.gr4_art6 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.cabecero_bolsa = New System.Windows.Forms.PictureBox()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Revision_X = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rev_revision = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gr1_precio_9 = New System.Windows.Forms.Label()
        Me.gr1_precio_7 = New System.Windows.Forms.Label()
        Me.gr1_precio_6 = New System.Windows.Forms.Label()
        Me.gr1_precio_5 = New System.Windows.Forms.Label()
        Me.gr1_precio_4 = New System.Windows.Forms.Label()
        Me.gr1_precio_3 = New System.Windows.Forms.Label()
        Me.gr1_precio_2 = New System.Windows.Forms.Label()
        Me.gr1_precio_1 = New System.Windows.Forms.Label()
        Me.gr1_art4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.gr2_id_10 = New System.Windows.Forms.Label()
        Me.gr2_id_9 = New System.Windows.Forms.Label()
        Me.gr2_id_8 = New System.Windows.Forms.Label()
        Me.gr2_id_7 = New System.Windows.Forms.Label()
        Me.gr2_id_6 = New System.Windows.Forms.Label()
        Me.gr2_id_5 = New System.Windows.Forms.Label()
        Me.gr2_id_4 = New System.Windows.Forms.Label()
        Me.gr2_id_3 = New System.Windows.Forms.Label()
        Me.gr2_id_2 = New System.Windows.Forms.Label()
        Me.gr2_id_1 = New System.Windows.Forms.Label()
        Me.gr2_precio_10 = New System.Windows.Forms.Label()
        Me.gr2_precio_9 = New System.Windows.Forms.Label()
        Me.gr2_precio_8 = New System.Windows.Forms.Label()
        Me.gr2_precio_7 = New System.Windows.Forms.Label()
        Me.gr2_precio_6 = New System.Windows.Forms.Label()
        Me.gr2_precio_5 = New System.Windows.Forms.Label()
        Me.gr2_precio_4 = New System.Windows.Forms.Label()
        Me.gr2_precio_3 = New System.Windows.Forms.Label()
        Me.gr2_precio_2 = New System.Windows.Forms.Label()
        Me.gr2_precio_1 = New System.Windows.Forms.Label()
        Me.gr2_art10 = New System.Windows.Forms.Label()
        Me.gr2_art9 = New System.Windows.Forms.Label()
        Me.gr2_art8 = New System.Windows.Forms.Label()
        Me.gr2_art7 = New System.Windows.Forms.Label()
        Me.gr2_art6 = New System.Windows.Forms.Label()
        Me.gr2_art5 = New System.Windows.Forms.Label()
        Me.gr2_art4 = New System.Windows.Forms.Label()
        Me.gr2_art3 = New System.Windows.Forms.Label()
        Me.gr2_art2 = New System.Windows.Forms.Label()
        Me.gr2_art1 = New System.Windows.Forms.Label()
        Me.gr2_imp_sumar = New System.Windows.Forms.Label()
        Me.gr2_desc = New System.Windows.Forms.Label()
        Me.gr2_imagen = New System.Windows.Forms.PictureBox()
        Me.gr1_precio_8 = New System.Windows.Forms.Label()
        Me.gr3_id_6 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.gr3_id_10 = New System.Windows.Forms.Label()
        Me.gr3_id_9 = New System.Windows.Forms.Label()
        Me.gr3_id_8 = New System.Windows.Forms.Label()
        Me.gr3_id_7 = New System.Windows.Forms.Label()
        Me.gr3_id_5 = New System.Windows.Forms.Label()
        Me.gr3_id_4 = New System.Windows.Forms.Label()
        Me.gr3_id_3 = New System.Windows.Forms.Label()
        Me.gr3_id_2 = New System.Windows.Forms.Label()
        Me.gr3_id_1 = New System.Windows.Forms.Label()
        Me.gr3_precio_10 = New System.Windows.Forms.Label()
        Me.gr3_precio_9 = New System.Windows.Forms.Label()
        Me.gr3_precio_8 = New System.Windows.Forms.Label()
        Me.gr3_precio_7 = New System.Windows.Forms.Label()
        Me.gr3_precio_6 = New System.Windows.Forms.Label()
        Me.gr3_precio_5 = New System.Windows.Forms.Label()
        Me.gr3_precio_4 = New System.Windows.Forms.Label()
        Me.gr3_precio_3 = New System.Windows.Forms.Label()
        Me.gr3_precio_2 = New System.Windows.Forms.Label()
        Me.gr3_precio_1 = New System.Windows.Forms.Label()
        Me.gr3_art10 = New System.Windows.Forms.Label()
        Me.gr3_art9 = New System.Windows.Forms.Label()
        Me.gr3_art8 = New System.Windows.Forms.Label()
        Me.gr3_art7 = New System.Windows.Forms.Label()
        Me.gr3_art6 = New System.Windows.Forms.Label()
        Me.gr3_art5 = New System.Windows.Forms.Label()
        Me.gr3_art4 = New System.Windows.Forms.Label()
        Me.gr3_art3 = New System.Windows.Forms.Label()
        Me.gr3_art2 = New System.Windows.Forms.Label()
        Me.gr3_art1 = New System.Windows.Forms.Label()
        Me.gr3_imp_sumar = New System.Windows.Forms.Label()
        Me.gr3_desc = New System.Windows.Forms.Label()
        Me.gr3_imagen = New System.Windows.Forms.PictureBox()
        Me.gr1_art10 = New System.Windows.Forms.Label()
        Me.gr1_art9 = New System.Windows.Forms.Label()
        Me.gr1_art8 = New System.Windows.Forms.Label()
        Me.gr1_art7 = New System.Windows.Forms.Label()
        Me.gr1_art6 = New System.Windows.Forms.Label()
        Me.gr1_art5 = New System.Windows.Forms.Label()
        Me.gr1_art3 = New System.Windows.Forms.Label()
        Me.gr1_precio_10 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gr1_precio_15 = New System.Windows.Forms.Label()
        Me.gr1_precio_14 = New System.Windows.Forms.Label()
        Me.gr1_precio_13 = New System.Windows.Forms.Label()
        Me.gr1_precio_12 = New System.Windows.Forms.Label()
        Me.gr1_precio_11 = New System.Windows.Forms.Label()
        Me.gr1_id_15 = New System.Windows.Forms.Label()
        Me.gr1_id_14 = New System.Windows.Forms.Label()
        Me.gr1_id_13 = New System.Windows.Forms.Label()
        Me.gr1_id_12 = New System.Windows.Forms.Label()
        Me.gr1_id_11 = New System.Windows.Forms.Label()
        Me.gr1_art2 = New System.Windows.Forms.Label()
        Me.gr1_art1 = New System.Windows.Forms.Label()
        Me.gr1_id_10 = New System.Windows.Forms.Label()
        Me.gr1_id_9 = New System.Windows.Forms.Label()
        Me.gr1_id_8 = New System.Windows.Forms.Label()
        Me.gr1_id_7 = New System.Windows.Forms.Label()
        Me.gr1_id_6 = New System.Windows.Forms.Label()
        Me.gr1_id_5 = New System.Windows.Forms.Label()
        Me.gr1_id_3 = New System.Windows.Forms.Label()
        Me.gr1_id_2 = New System.Windows.Forms.Label()
        Me.gr1_id_1 = New System.Windows.Forms.Label()
        Me.gr1_id_4 = New System.Windows.Forms.Label()
        Me.gr1_art15 = New System.Windows.Forms.Label()
        Me.gr1_art14 = New System.Windows.Forms.Label()
        Me.gr1_art13 = New System.Windows.Forms.Label()
        Me.gr1_art12 = New System.Windows.Forms.Label()
        Me.gr1_art11 = New System.Windows.Forms.Label()
        Me.bj_15 = New System.Windows.Forms.PictureBox()
        Me.bj_14 = New System.Windows.Forms.PictureBox()
        Me.bj_13 = New System.Windows.Forms.PictureBox()
        Me.bj_12 = New System.Windows.Forms.PictureBox()
        Me.bj_11 = New System.Windows.Forms.PictureBox()
        Me.bj_10 = New System.Windows.Forms.PictureBox()
        Me.bj_9 = New System.Windows.Forms.PictureBox()
        Me.bj_8 = New System.Windows.Forms.PictureBox()
        Me.bj_7 = New System.Windows.Forms.PictureBox()
        Me.bj_6 = New System.Windows.Forms.PictureBox()
        Me.bj_5 = New System.Windows.Forms.PictureBox()
        Me.bj_4 = New System.Windows.Forms.PictureBox()
        Me.bj_3 = New System.Windows.Forms.PictureBox()
        Me.bj_2 = New System.Windows.Forms.PictureBox()
        Me.bj_1 = New System.Windows.Forms.PictureBox()
        Me.su_13 = New System.Windows.Forms.PictureBox()
        Me.su_12 = New System.Windows.Forms.PictureBox()
        Me.su_11 = New System.Windows.Forms.PictureBox()
        Me.su_2 = New System.Windows.Forms.PictureBox()
        Me.su_10 = New System.Windows.Forms.PictureBox()
        Me.su_9 = New System.Windows.Forms.PictureBox()
        Me.su_8 = New System.Windows.Forms.PictureBox()
        Me.su_7 = New System.Windows.Forms.PictureBox()
        Me.su_6 = New System.Windows.Forms.PictureBox()
        Me.su_5 = New System.Windows.Forms.PictureBox()
        Me.su_4 = New System.Windows.Forms.PictureBox()
        Me.su_3 = New System.Windows.Forms.PictureBox()
        Me.su_1 = New System.Windows.Forms.PictureBox()
        Me.su_15 = New System.Windows.Forms.PictureBox()
        Me.su_14 = New System.Windows.Forms.PictureBox()
        Me.gr1_imp_sumar = New System.Windows.Forms.Label()
        Me.gr1_desc = New System.Windows.Forms.Label()
        Me.gr1_imagen = New System.Windows.Forms.PictureBox()
        Me.gr4_id_1 = New System.Windows.Forms.Label()
        Me.gr4_imagen = New System.Windows.Forms.PictureBox()
        Me.gr4_precio_10 = New System.Windows.Forms.Label()
        Me.gr4_precio_9 = New System.Windows.Forms.Label()
        Me.gr4_precio_8 = New System.Windows.Forms.Label()
        Me.gr4_precio_7 = New System.Windows.Forms.Label()
        Me.gr4_precio_6 = New System.Windows.Forms.Label()
        Me.gr4_precio_5 = New System.Windows.Forms.Label()
        Me.gr4_precio_4 = New System.Windows.Forms.Label()
        Me.gr4_precio_3 = New System.Windows.Forms.Label()
        Me.gr4_precio_2 = New System.Windows.Forms.Label()
        Me.gr4_precio_1 = New System.Windows.Forms.Label()
        Me.gr4_art10 = New System.Windows.Forms.Label()
        Me.gr4_art9 = New System.Windows.Forms.Label()
        Me.gr4_art8 = New System.Windows.Forms.Label()
        Me.gr4_imp_sumar = New System.Windows.Forms.Label()
        Me.gr4_desc = New System.Windows.Forms.Label()
        Me.gr4_id_10 = New System.Windows.Forms.Label()
        Me.gr4_id_9 = New System.Windows.Forms.Label()
        Me.gr4_id_8 = New System.Windows.Forms.Label()
        Me.gr4_id_7 = New System.Windows.Forms.Label()
        Me.gr4_id_6 = New System.Windows.Forms.Label()
        Me.gr4_id_5 = New System.Windows.Forms.Label()
        Me.gr4_id_4 = New System.Windows.Forms.Label()
        Me.gr4_id_3 = New System.Windows.Forms.Label()
        Me.gr4_id_2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.gr1_precio_30 = New System.Windows.Forms.Label()
        Me.gr1_precio_29 = New System.Windows.Forms.Label()
        Me.gr1_precio_28 = New System.Windows.Forms.Label()
        Me.gr1_precio_27 = New System.Windows.Forms.Label()
        Me.gr1_precio_26 = New System.Windows.Forms.Label()
        Me.gr1_precio_25 = New System.Windows.Forms.Label()
        Me.gr1_precio_19 = New System.Windows.Forms.Label()
        Me.gr1_precio_24 = New System.Windows.Forms.Label()
        Me.gr1_precio_23 = New System.Windows.Forms.Label()
        Me.gr1_precio_22 = New System.Windows.Forms.Label()
        Me.gr1_precio_21 = New System.Windows.Forms.Label()
        Me.gr1_precio_20 = New System.Windows.Forms.Label()
        Me.gr1_precio_18 = New System.Windows.Forms.Label()
        Me.gr1_precio_17 = New System.Windows.Forms.Label()
        Me.gr1_precio_16 = New System.Windows.Forms.Label()
        Me.gr1_id_30 = New System.Windows.Forms.Label()
        Me.gr1_id_29 = New System.Windows.Forms.Label()
        Me.gr1_id_28 = New System.Windows.Forms.Label()
        Me.gr1_id_27 = New System.Windows.Forms.Label()
        Me.gr1_id_26 = New System.Windows.Forms.Label()
        Me.gr1_id_25 = New System.Windows.Forms.Label()
        Me.gr1_id_24 = New System.Windows.Forms.Label()
        Me.gr1_id_23 = New System.Windows.Forms.Label()
        Me.gr1_id_22 = New System.Windows.Forms.Label()
        Me.gr1_id_21 = New System.Windows.Forms.Label()
        Me.gr1_id_20 = New System.Windows.Forms.Label()
        Me.gr1_id_18 = New System.Windows.Forms.Label()
        Me.gr1_id_17 = New System.Windows.Forms.Label()
        Me.gr1_id_16 = New System.Windows.Forms.Label()
        Me.gr1_id_19 = New System.Windows.Forms.Label()
        Me.gr1_art30 = New System.Windows.Forms.Label()
        Me.gr1_art29 = New System.Windows.Forms.Label()
        Me.gr1_art28 = New System.Windows.Forms.Label()
        Me.gr1_art27 = New System.Windows.Forms.Label()
        Me.gr1_art26 = New System.Windows.Forms.Label()
        Me.gr1_art25 = New System.Windows.Forms.Label()
        Me.gr1_art24 = New System.Windows.Forms.Label()
        Me.gr1_art23 = New System.Windows.Forms.Label()
        Me.gr1_art22 = New System.Windows.Forms.Label()
        Me.gr1_art21 = New System.Windows.Forms.Label()
        Me.gr1_art20 = New System.Windows.Forms.Label()
        Me.gr1_art18 = New System.Windows.Forms.Label()
        Me.gr1_art17 = New System.Windows.Forms.Label()
        Me.gr1_art16 = New System.Windows.Forms.Label()
        Me.gr1_art19 = New System.Windows.Forms.Label()
        Me.bj_30 = New System.Windows.Forms.PictureBox()
        Me.bj_29 = New System.Windows.Forms.PictureBox()
        Me.bj_28 = New System.Windows.Forms.PictureBox()
        Me.bj_27 = New System.Windows.Forms.PictureBox()
        Me.bj_26 = New System.Windows.Forms.PictureBox()
        Me.bj_25 = New System.Windows.Forms.PictureBox()
        Me.bj_24 = New System.Windows.Forms.PictureBox()
        Me.bj_23 = New System.Windows.Forms.PictureBox()
        Me.bj_22 = New System.Windows.Forms.PictureBox()
        Me.bj_21 = New System.Windows.Forms.PictureBox()
        Me.bj_20 = New System.Windows.Forms.PictureBox()
        Me.bj_19 = New System.Windows.Forms.PictureBox()
        Me.bj_18 = New System.Windows.Forms.PictureBox()
        Me.bj_17 = New System.Windows.Forms.PictureBox()
        Me.bj_16 = New System.Windows.Forms.PictureBox()
        Me.su_28 = New System.Windows.Forms.PictureBox()
        Me.su_27 = New System.Windows.Forms.PictureBox()
        Me.su_26 = New System.Windows.Forms.PictureBox()
        Me.su_25 = New System.Windows.Forms.PictureBox()
        Me.su_24 = New System.Windows.Forms.PictureBox()
        Me.su_23 = New System.Windows.Forms.PictureBox()
        Me.su_22 = New System.Windows.Forms.PictureBox()
        Me.su_21 = New System.Windows.Forms.PictureBox()
        Me.su_20 = New System.Windows.Forms.PictureBox()
        Me.su_19 = New System.Windows.Forms.PictureBox()
        Me.su_18 = New System.Windows.Forms.PictureBox()
        Me.su_17 = New System.Windows.Forms.PictureBox()
        Me.su_16 = New System.Windows.Forms.PictureBox()
        Me.su_30 = New System.Windows.Forms.PictureBox()
        Me.su_29 = New System.Windows.Forms.PictureBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.gr1_precio_45 = New System.Windows.Forms.Label()
        Me.gr1_precio_44 = New System.Windows.Forms.Label()
        Me.gr1_precio_43 = New System.Windows.Forms.Label()
        Me.gr1_precio_42 = New System.Windows.Forms.Label()
        Me.gr1_precio_41 = New System.Windows.Forms.Label()
        Me.gr1_precio_40 = New System.Windows.Forms.Label()
        Me.gr1_precio_34 = New System.Windows.Forms.Label()
        Me.gr1_precio_39 = New System.Windows.Forms.Label()
        Me.gr1_precio_38 = New System.Windows.Forms.Label()
        Me.gr1_precio_37 = New System.Windows.Forms.Label()
        Me.gr1_precio_36 = New System.Windows.Forms.Label()
        Me.gr1_precio_35 = New System.Windows.Forms.Label()
        Me.gr1_precio_33 = New System.Windows.Forms.Label()
        Me.gr1_precio_32 = New System.Windows.Forms.Label()
        Me.gr1_precio_31 = New System.Windows.Forms.Label()
        Me.gr1_id_45 = New System.Windows.Forms.Label()
        Me.gr1_id_44 = New System.Windows.Forms.Label()
        Me.gr1_id_43 = New System.Windows.Forms.Label()
        Me.gr1_id_42 = New System.Windows.Forms.Label()
        Me.gr1_id_41 = New System.Windows.Forms.Label()
        Me.gr1_id_40 = New System.Windows.Forms.Label()
        Me.gr1_id_39 = New System.Windows.Forms.Label()
        Me.gr1_id_38 = New System.Windows.Forms.Label()
        Me.gr1_id_37 = New System.Windows.Forms.Label()
        Me.gr1_id_36 = New System.Windows.Forms.Label()
        Me.gr1_id_35 = New System.Windows.Forms.Label()
        Me.gr1_id_33 = New System.Windows.Forms.Label()
        Me.gr1_id_32 = New System.Windows.Forms.Label()
        Me.gr1_id_31 = New System.Windows.Forms.Label()
        Me.gr1_id_34 = New System.Windows.Forms.Label()
        Me.gr1_art45 = New System.Windows.Forms.Label()
        Me.gr1_art44 = New System.Windows.Forms.Label()
        Me.gr1_art43 = New System.Windows.Forms.Label()
        Me.gr1_art42 = New System.Windows.Forms.Label()
        Me.gr1_art41 = New System.Windows.Forms.Label()
        Me.gr1_art40 = New System.Windows.Forms.Label()
        Me.gr1_art39 = New System.Windows.Forms.Label()
        Me.gr1_art38 = New System.Windows.Forms.Label()
        Me.gr1_art37 = New System.Windows.Forms.Label()
        Me.gr1_art36 = New System.Windows.Forms.Label()
        Me.gr1_art35 = New System.Windows.Forms.Label()
        Me.gr1_art33 = New System.Windows.Forms.Label()
        Me.gr1_art32 = New System.Windows.Forms.Label()
        Me.gr1_art31 = New System.Windows.Forms.Label()
        Me.gr1_art34 = New System.Windows.Forms.Label()
        Me.bj_45 = New System.Windows.Forms.PictureBox()
        Me.bj_44 = New System.Windows.Forms.PictureBox()
        Me.bj_43 = New System.Windows.Forms.PictureBox()
        Me.bj_42 = New System.Windows.Forms.PictureBox()
        Me.bj_41 = New System.Windows.Forms.PictureBox()
        Me.bj_40 = New System.Windows.Forms.PictureBox()
        Me.bj_39 = New System.Windows.Forms.PictureBox()
        Me.bj_38 = New System.Windows.Forms.PictureBox()
        Me.bj_37 = New System.Windows.Forms.PictureBox()
        Me.bj_36 = New System.Windows.Forms.PictureBox()
        Me.bj_35 = New System.Windows.Forms.PictureBox()
        Me.bj_34 = New System.Windows.Forms.PictureBox()
        Me.bj_33 = New System.Windows.Forms.PictureBox()
        Me.bj_32 = New System.Windows.Forms.PictureBox()
        Me.bj_31 = New System.Windows.Forms.PictureBox()
        Me.su_43 = New System.Windows.Forms.PictureBox()
        Me.su_42 = New System.Windows.Forms.PictureBox()
        Me.su_41 = New System.Windows.Forms.PictureBox()
        Me.su_40 = New System.Windows.Forms.PictureBox()
        Me.su_39 = New System.Windows.Forms.PictureBox()
        Me.su_38 = New System.Windows.Forms.PictureBox()
        Me.su_37 = New System.Windows.Forms.PictureBox()
        Me.su_36 = New System.Windows.Forms.PictureBox()
        Me.su_35 = New System.Windows.Forms.PictureBox()
        Me.su_34 = New System.Windows.Forms.PictureBox()
        Me.su_33 = New System.Windows.Forms.PictureBox()
        Me.su_32 = New System.Windows.Forms.PictureBox()
        Me.su_31 = New System.Windows.Forms.PictureBox()
        Me.su_45 = New System.Windows.Forms.PictureBox()
        Me.su_44 = New System.Windows.Forms.PictureBox()
        Me.Panel8.SuspendLayout()
        CType(Me.gr5_imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gr7_imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.gr8_imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.gr6_imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cabecero_bolsa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.gr2_imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.gr3_imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.bj_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gr1_imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gr4_imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.bj_30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_29, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.bj_45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bj_31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.su_44, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.gr5_id_10)
        Me.Panel8.Controls.Add(Me.gr5_id_9)
        Me.Panel8.Controls.Add(Me.gr5_id_8)
        Me.Panel8.Controls.Add(Me.gr5_id_7)
        Me.Panel8.Controls.Add(Me.gr5_id_6)
        Me.Panel8.Controls.Add(Me.gr5_id_5)
        Me.Panel8.Controls.Add(Me.gr5_id_4)
        Me.Panel8.Controls.Add(Me.gr5_id_3)
        Me.Panel8.Controls.Add(Me.gr5_id_2)
        Me.Panel8.Controls.Add(Me.gr5_id_1)
        Me.Panel8.Controls.Add(Me.gr5_precio_10)
        Me.Panel8.Controls.Add(Me.gr5_precio_9)
        Me.Panel8.Controls.Add(Me.gr5_precio_8)
        Me.Panel8.Controls.Add(Me.gr5_precio_7)
        Me.Panel8.Controls.Add(Me.gr5_precio_6)
        Me.Panel8.Controls.Add(Me.gr5_precio_5)
        Me.Panel8.Controls.Add(Me.gr5_precio_4)
        Me.Panel8.Controls.Add(Me.gr5_precio_3)
        Me.Panel8.Controls.Add(Me.gr5_precio_2)
        Me.Panel8.Controls.Add(Me.gr5_precio_1)
        Me.Panel8.Controls.Add(Me.gr5_art10)
        Me.Panel8.Controls.Add(Me.gr5_art9)
        Me.Panel8.Controls.Add(Me.gr5_art8)
        Me.Panel8.Controls.Add(Me.gr5_art7)
        Me.Panel8.Controls.Add(Me.gr5_art6)
        Me.Panel8.Controls.Add(Me.gr5_art5)
        Me.Panel8.Controls.Add(Me.gr5_art4)
        Me.Panel8.Controls.Add(Me.gr5_art3)
        Me.Panel8.Controls.Add(Me.gr5_art2)
        Me.Panel8.Controls.Add(Me.gr5_art1)
        Me.Panel8.Location = New System.Drawing.Point(1061, 425)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(256, 319)
        Me.Panel8.TabIndex = 17
        Me.Panel8.Visible = False
        '
        'gr5_id_10
        '
        Me.gr5_id_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_id_10.ForeColor = System.Drawing.Color.Red
        Me.gr5_id_10.Location = New System.Drawing.Point(162, 289)
        Me.gr5_id_10.Name = "gr5_id_10"
        Me.gr5_id_10.Size = New System.Drawing.Size(36, 19)
        Me.gr5_id_10.TabIndex = 102
        Me.gr5_id_10.Text = "Nombre de Articulo uno"
        Me.gr5_id_10.Visible = False
        '
        'gr5_id_9
        '
        Me.gr5_id_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_id_9.ForeColor = System.Drawing.Color.Red
        Me.gr5_id_9.Location = New System.Drawing.Point(162, 263)
        Me.gr5_id_9.Name = "gr5_id_9"
        Me.gr5_id_9.Size = New System.Drawing.Size(36, 19)
        Me.gr5_id_9.TabIndex = 101
        Me.gr5_id_9.Text = "Nombre de Articulo uno"
        Me.gr5_id_9.Visible = False
        '
        'gr5_id_8
        '
        Me.gr5_id_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_id_8.ForeColor = System.Drawing.Color.Red
        Me.gr5_id_8.Location = New System.Drawing.Point(162, 237)
        Me.gr5_id_8.Name = "gr5_id_8"
        Me.gr5_id_8.Size = New System.Drawing.Size(36, 19)
        Me.gr5_id_8.TabIndex = 100
        Me.gr5_id_8.Text = "Nombre de Articulo uno"
        Me.gr5_id_8.Visible = False
        '
        'gr5_id_7
        '
        Me.gr5_id_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_id_7.ForeColor = System.Drawing.Color.Red
        Me.gr5_id_7.Location = New System.Drawing.Point(162, 211)
        Me.gr5_id_7.Name = "gr5_id_7"
        Me.gr5_id_7.Size = New System.Drawing.Size(36, 19)
        Me.gr5_id_7.TabIndex = 99
        Me.gr5_id_7.Text = "Nombre de Articulo uno"
        Me.gr5_id_7.Visible = False
        '
        'gr5_id_6
        '
        Me.gr5_id_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_id_6.ForeColor = System.Drawing.Color.Red
        Me.gr5_id_6.Location = New System.Drawing.Point(162, 185)
        Me.gr5_id_6.Name = "gr5_id_6"
        Me.gr5_id_6.Size = New System.Drawing.Size(36, 19)
        Me.gr5_id_6.TabIndex = 98
        Me.gr5_id_6.Text = "Nombre de Articulo uno"
        Me.gr5_id_6.Visible = False
        '
        'gr5_id_5
        '
        Me.gr5_id_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_id_5.ForeColor = System.Drawing.Color.Red
        Me.gr5_id_5.Location = New System.Drawing.Point(162, 159)
        Me.gr5_id_5.Name = "gr5_id_5"
        Me.gr5_id_5.Size = New System.Drawing.Size(36, 19)
        Me.gr5_id_5.TabIndex = 97
        Me.gr5_id_5.Text = "Nombre de Articulo uno"
        Me.gr5_id_5.Visible = False
        '
        'gr5_id_4
        '
        Me.gr5_id_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_id_4.ForeColor = System.Drawing.Color.Red
        Me.gr5_id_4.Location = New System.Drawing.Point(162, 133)
        Me.gr5_id_4.Name = "gr5_id_4"
        Me.gr5_id_4.Size = New System.Drawing.Size(36, 19)
        Me.gr5_id_4.TabIndex = 96
        Me.gr5_id_4.Text = "Nombre de Articulo uno"
        Me.gr5_id_4.Visible = False
        '
        'gr5_id_3
        '
        Me.gr5_id_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_id_3.ForeColor = System.Drawing.Color.Red
        Me.gr5_id_3.Location = New System.Drawing.Point(162, 107)
        Me.gr5_id_3.Name = "gr5_id_3"
        Me.gr5_id_3.Size = New System.Drawing.Size(36, 19)
        Me.gr5_id_3.TabIndex = 95
        Me.gr5_id_3.Text = "Nombre de Articulo uno"
        Me.gr5_id_3.Visible = False
        '
        'gr5_id_2
        '
        Me.gr5_id_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_id_2.ForeColor = System.Drawing.Color.Red
        Me.gr5_id_2.Location = New System.Drawing.Point(162, 81)
        Me.gr5_id_2.Name = "gr5_id_2"
        Me.gr5_id_2.Size = New System.Drawing.Size(36, 19)
        Me.gr5_id_2.TabIndex = 94
        Me.gr5_id_2.Text = "Nombre de Articulo uno"
        Me.gr5_id_2.Visible = False
        '
        'gr5_id_1
        '
        Me.gr5_id_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_id_1.ForeColor = System.Drawing.Color.Red
        Me.gr5_id_1.Location = New System.Drawing.Point(162, 55)
        Me.gr5_id_1.Name = "gr5_id_1"
        Me.gr5_id_1.Size = New System.Drawing.Size(36, 19)
        Me.gr5_id_1.TabIndex = 93
        Me.gr5_id_1.Text = "Nombre de Articulo uno"
        Me.gr5_id_1.Visible = False
        '
        'gr5_precio_10
        '
        Me.gr5_precio_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_precio_10.Location = New System.Drawing.Point(188, 289)
        Me.gr5_precio_10.Name = "gr5_precio_10"
        Me.gr5_precio_10.Size = New System.Drawing.Size(63, 21)
        Me.gr5_precio_10.TabIndex = 92
        Me.gr5_precio_10.Text = "0,00"
        Me.gr5_precio_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr5_precio_10.Visible = False
        '
        'gr5_precio_9
        '
        Me.gr5_precio_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_precio_9.Location = New System.Drawing.Point(188, 263)
        Me.gr5_precio_9.Name = "gr5_precio_9"
        Me.gr5_precio_9.Size = New System.Drawing.Size(63, 21)
        Me.gr5_precio_9.TabIndex = 90
        Me.gr5_precio_9.Text = "0,00"
        Me.gr5_precio_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr5_precio_9.Visible = False
        '
        'gr5_precio_8
        '
        Me.gr5_precio_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_precio_8.Location = New System.Drawing.Point(188, 237)
        Me.gr5_precio_8.Name = "gr5_precio_8"
        Me.gr5_precio_8.Size = New System.Drawing.Size(63, 21)
        Me.gr5_precio_8.TabIndex = 88
        Me.gr5_precio_8.Text = "0,00"
        Me.gr5_precio_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr5_precio_8.Visible = False
        '
        'gr5_precio_7
        '
        Me.gr5_precio_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_precio_7.Location = New System.Drawing.Point(188, 211)
        Me.gr5_precio_7.Name = "gr5_precio_7"
        Me.gr5_precio_7.Size = New System.Drawing.Size(63, 21)
        Me.gr5_precio_7.TabIndex = 86
        Me.gr5_precio_7.Text = "0,00"
        Me.gr5_precio_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr5_precio_7.Visible = False
        '
        'gr5_precio_6
        '
        Me.gr5_precio_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_precio_6.Location = New System.Drawing.Point(188, 185)
        Me.gr5_precio_6.Name = "gr5_precio_6"
        Me.gr5_precio_6.Size = New System.Drawing.Size(63, 21)
        Me.gr5_precio_6.TabIndex = 84
        Me.gr5_precio_6.Text = "0,00"
        Me.gr5_precio_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr5_precio_6.Visible = False
        '
        'gr5_precio_5
        '
        Me.gr5_precio_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_precio_5.Location = New System.Drawing.Point(188, 159)
        Me.gr5_precio_5.Name = "gr5_precio_5"
        Me.gr5_precio_5.Size = New System.Drawing.Size(63, 21)
        Me.gr5_precio_5.TabIndex = 82
        Me.gr5_precio_5.Text = "0,00"
        Me.gr5_precio_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr5_precio_5.Visible = False
        '
        'gr5_precio_4
        '
        Me.gr5_precio_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_precio_4.Location = New System.Drawing.Point(188, 133)
        Me.gr5_precio_4.Name = "gr5_precio_4"
        Me.gr5_precio_4.Size = New System.Drawing.Size(63, 21)
        Me.gr5_precio_4.TabIndex = 80
        Me.gr5_precio_4.Text = "0,00"
        Me.gr5_precio_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr5_precio_4.Visible = False
        '
        'gr5_precio_3
        '
        Me.gr5_precio_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_precio_3.Location = New System.Drawing.Point(188, 107)
        Me.gr5_precio_3.Name = "gr5_precio_3"
        Me.gr5_precio_3.Size = New System.Drawing.Size(63, 21)
        Me.gr5_precio_3.TabIndex = 78
        Me.gr5_precio_3.Text = "0,00"
        Me.gr5_precio_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr5_precio_3.Visible = False
        '
        'gr5_precio_2
        '
        Me.gr5_precio_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_precio_2.Location = New System.Drawing.Point(188, 81)
        Me.gr5_precio_2.Name = "gr5_precio_2"
        Me.gr5_precio_2.Size = New System.Drawing.Size(63, 21)
        Me.gr5_precio_2.TabIndex = 76
        Me.gr5_precio_2.Text = "0,00"
        Me.gr5_precio_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr5_precio_2.Visible = False
        '
        'gr5_precio_1
        '
        Me.gr5_precio_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_precio_1.Location = New System.Drawing.Point(188, 55)
        Me.gr5_precio_1.Name = "gr5_precio_1"
        Me.gr5_precio_1.Size = New System.Drawing.Size(63, 21)
        Me.gr5_precio_1.TabIndex = 74
        Me.gr5_precio_1.Text = "0,00"
        Me.gr5_precio_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr5_precio_1.Visible = False
        '
        'gr5_art10
        '
        Me.gr5_art10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_art10.Location = New System.Drawing.Point(3, 289)
        Me.gr5_art10.Name = "gr5_art10"
        Me.gr5_art10.Size = New System.Drawing.Size(195, 19)
        Me.gr5_art10.TabIndex = 91
        Me.gr5_art10.Text = "Nombre de Articulo uno"
        Me.gr5_art10.Visible = False
        '
        'gr5_art9
        '
        Me.gr5_art9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_art9.Location = New System.Drawing.Point(3, 263)
        Me.gr5_art9.Name = "gr5_art9"
        Me.gr5_art9.Size = New System.Drawing.Size(195, 19)
        Me.gr5_art9.TabIndex = 89
        Me.gr5_art9.Text = "Nombre de Articulo uno"
        Me.gr5_art9.Visible = False
        '
        'gr5_art8
        '
        Me.gr5_art8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_art8.Location = New System.Drawing.Point(3, 237)
        Me.gr5_art8.Name = "gr5_art8"
        Me.gr5_art8.Size = New System.Drawing.Size(195, 19)
        Me.gr5_art8.TabIndex = 87
        Me.gr5_art8.Text = "Nombre de Articulo uno"
        Me.gr5_art8.Visible = False
        '
        'gr5_art7
        '
        Me.gr5_art7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_art7.Location = New System.Drawing.Point(3, 211)
        Me.gr5_art7.Name = "gr5_art7"
        Me.gr5_art7.Size = New System.Drawing.Size(195, 19)
        Me.gr5_art7.TabIndex = 85
        Me.gr5_art7.Text = "Nombre de Articulo uno"
        Me.gr5_art7.Visible = False
        '
        'gr5_art6
        '
        Me.gr5_art6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_art6.Location = New System.Drawing.Point(3, 185)
        Me.gr5_art6.Name = "gr5_art6"
        Me.gr5_art6.Size = New System.Drawing.Size(195, 19)
        Me.gr5_art6.TabIndex = 83
        Me.gr5_art6.Text = "Nombre de Articulo uno"
        Me.gr5_art6.Visible = False
        '
        'gr5_art5
        '
        Me.gr5_art5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_art5.Location = New System.Drawing.Point(3, 159)
        Me.gr5_art5.Name = "gr5_art5"
        Me.gr5_art5.Size = New System.Drawing.Size(195, 19)
        Me.gr5_art5.TabIndex = 81
        Me.gr5_art5.Text = "Nombre de Articulo uno"
        Me.gr5_art5.Visible = False
        '
        'gr5_art4
        '
        Me.gr5_art4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_art4.Location = New System.Drawing.Point(3, 133)
        Me.gr5_art4.Name = "gr5_art4"
        Me.gr5_art4.Size = New System.Drawing.Size(195, 19)
        Me.gr5_art4.TabIndex = 79
        Me.gr5_art4.Text = "Nombre de Articulo uno"
        Me.gr5_art4.Visible = False
        '
        'gr5_art3
        '
        Me.gr5_art3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_art3.Location = New System.Drawing.Point(3, 107)
        Me.gr5_art3.Name = "gr5_art3"
        Me.gr5_art3.Size = New System.Drawing.Size(195, 19)
        Me.gr5_art3.TabIndex = 77
        Me.gr5_art3.Text = "Nombre de Articulo uno"
        Me.gr5_art3.Visible = False
        '
        'gr5_art2
        '
        Me.gr5_art2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_art2.Location = New System.Drawing.Point(3, 81)
        Me.gr5_art2.Name = "gr5_art2"
        Me.gr5_art2.Size = New System.Drawing.Size(195, 19)
        Me.gr5_art2.TabIndex = 75
        Me.gr5_art2.Text = "Nombre de Articulo uno"
        Me.gr5_art2.Visible = False
        '
        'gr5_art1
        '
        Me.gr5_art1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_art1.Location = New System.Drawing.Point(3, 55)
        Me.gr5_art1.Name = "gr5_art1"
        Me.gr5_art1.Size = New System.Drawing.Size(195, 19)
        Me.gr5_art1.TabIndex = 73
        Me.gr5_art1.Text = "Nombre de Articulo uno"
        Me.gr5_art1.Visible = False
        '
        'gr5_imp_sumar
        '
        Me.gr5_imp_sumar.AutoSize = True
        Me.gr5_imp_sumar.Location = New System.Drawing.Point(1273, 238)
        Me.gr5_imp_sumar.Name = "gr5_imp_sumar"
        Me.gr5_imp_sumar.Size = New System.Drawing.Size(13, 13)
        Me.gr5_imp_sumar.TabIndex = 104
        Me.gr5_imp_sumar.Text = "2"
        Me.gr5_imp_sumar.Visible = False
        '
        'gr5_desc
        '
        Me.gr5_desc.BackColor = System.Drawing.Color.Transparent
        Me.gr5_desc.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr5_desc.ForeColor = System.Drawing.Color.Black
        Me.gr5_desc.Location = New System.Drawing.Point(1039, 215)
        Me.gr5_desc.Name = "gr5_desc"
        Me.gr5_desc.Size = New System.Drawing.Size(247, 36)
        Me.gr5_desc.TabIndex = 103
        Me.gr5_desc.Text = "Label2"
        Me.gr5_desc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.gr5_desc.Visible = False
        '
        'gr5_imagen
        '
        Me.gr5_imagen.BackColor = System.Drawing.Color.LightSteelBlue
        Me.gr5_imagen.Location = New System.Drawing.Point(1038, 209)
        Me.gr5_imagen.Name = "gr5_imagen"
        Me.gr5_imagen.Size = New System.Drawing.Size(252, 49)
        Me.gr5_imagen.TabIndex = 72
        Me.gr5_imagen.TabStop = False
        Me.gr5_imagen.Visible = False
        '
        'gr7_imp_sumar
        '
        Me.gr7_imp_sumar.AutoSize = True
        Me.gr7_imp_sumar.Location = New System.Drawing.Point(1273, 343)
        Me.gr7_imp_sumar.Name = "gr7_imp_sumar"
        Me.gr7_imp_sumar.Size = New System.Drawing.Size(13, 13)
        Me.gr7_imp_sumar.TabIndex = 104
        Me.gr7_imp_sumar.Text = "2"
        Me.gr7_imp_sumar.Visible = False
        '
        'gr7_desc
        '
        Me.gr7_desc.BackColor = System.Drawing.Color.Transparent
        Me.gr7_desc.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_desc.ForeColor = System.Drawing.Color.Black
        Me.gr7_desc.Location = New System.Drawing.Point(1039, 320)
        Me.gr7_desc.Name = "gr7_desc"
        Me.gr7_desc.Size = New System.Drawing.Size(247, 36)
        Me.gr7_desc.TabIndex = 103
        Me.gr7_desc.Text = "Label2"
        Me.gr7_desc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.gr7_desc.Visible = False
        '
        'gr7_id_10
        '
        Me.gr7_id_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_id_10.ForeColor = System.Drawing.Color.Red
        Me.gr7_id_10.Location = New System.Drawing.Point(163, 290)
        Me.gr7_id_10.Name = "gr7_id_10"
        Me.gr7_id_10.Size = New System.Drawing.Size(36, 19)
        Me.gr7_id_10.TabIndex = 102
        Me.gr7_id_10.Text = "Nombre de Articulo uno"
        Me.gr7_id_10.Visible = False
        '
        'gr7_id_9
        '
        Me.gr7_id_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_id_9.ForeColor = System.Drawing.Color.Red
        Me.gr7_id_9.Location = New System.Drawing.Point(163, 264)
        Me.gr7_id_9.Name = "gr7_id_9"
        Me.gr7_id_9.Size = New System.Drawing.Size(36, 19)
        Me.gr7_id_9.TabIndex = 101
        Me.gr7_id_9.Text = "Nombre de Articulo uno"
        Me.gr7_id_9.Visible = False
        '
        'gr7_id_8
        '
        Me.gr7_id_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_id_8.ForeColor = System.Drawing.Color.Red
        Me.gr7_id_8.Location = New System.Drawing.Point(163, 238)
        Me.gr7_id_8.Name = "gr7_id_8"
        Me.gr7_id_8.Size = New System.Drawing.Size(36, 19)
        Me.gr7_id_8.TabIndex = 100
        Me.gr7_id_8.Text = "Nombre de Articulo uno"
        Me.gr7_id_8.Visible = False
        '
        'gr7_id_7
        '
        Me.gr7_id_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_id_7.ForeColor = System.Drawing.Color.Red
        Me.gr7_id_7.Location = New System.Drawing.Point(163, 212)
        Me.gr7_id_7.Name = "gr7_id_7"
        Me.gr7_id_7.Size = New System.Drawing.Size(36, 19)
        Me.gr7_id_7.TabIndex = 99
        Me.gr7_id_7.Text = "Nombre de Articulo uno"
        Me.gr7_id_7.Visible = False
        '
        'gr7_id_6
        '
        Me.gr7_id_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_id_6.ForeColor = System.Drawing.Color.Red
        Me.gr7_id_6.Location = New System.Drawing.Point(163, 186)
        Me.gr7_id_6.Name = "gr7_id_6"
        Me.gr7_id_6.Size = New System.Drawing.Size(36, 19)
        Me.gr7_id_6.TabIndex = 98
        Me.gr7_id_6.Text = "Nombre de Articulo uno"
        Me.gr7_id_6.Visible = False
        '
        'gr7_id_5
        '
        Me.gr7_id_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_id_5.ForeColor = System.Drawing.Color.Red
        Me.gr7_id_5.Location = New System.Drawing.Point(163, 160)
        Me.gr7_id_5.Name = "gr7_id_5"
        Me.gr7_id_5.Size = New System.Drawing.Size(36, 19)
        Me.gr7_id_5.TabIndex = 97
        Me.gr7_id_5.Text = "Nombre de Articulo uno"
        Me.gr7_id_5.Visible = False
        '
        'gr7_id_4
        '
        Me.gr7_id_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_id_4.ForeColor = System.Drawing.Color.Red
        Me.gr7_id_4.Location = New System.Drawing.Point(163, 134)
        Me.gr7_id_4.Name = "gr7_id_4"
        Me.gr7_id_4.Size = New System.Drawing.Size(36, 19)
        Me.gr7_id_4.TabIndex = 96
        Me.gr7_id_4.Text = "Nombre de Articulo uno"
        Me.gr7_id_4.Visible = False
        '
        'gr7_id_3
        '
        Me.gr7_id_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_id_3.ForeColor = System.Drawing.Color.Red
        Me.gr7_id_3.Location = New System.Drawing.Point(163, 108)
        Me.gr7_id_3.Name = "gr7_id_3"
        Me.gr7_id_3.Size = New System.Drawing.Size(36, 19)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
