Imports MySql.Data.MySqlClient

''' <summary>
''' Article edit window opened by ARTICULOS with an article's code in cod (Timer1 loads it through
''' ARTICULOS.cargar_datos, Guardar saves it): its fields, families and pages, prices, ingredients,
''' tags, its VAT rate in iva (the list position stored in ARTICULOS.iva) and its veterinary
''' treatments, which alta_tratamiento_list adds to. Other windows also use iva to turn a stored position into a rate.
''' </summary>
Public Class listart
    Inherits Form

    Friend WithEvents cod As New TextBox With {.Location = New Point(110, 12), .Size = New Size(80, 20), .ReadOnly = True}
    Friend WithEvents desc As New TextBox With {.Location = New Point(110, 40), .Size = New Size(300, 20)}
    Friend WithEvents iva As New ComboBox With {.Location = New Point(110, 68), .Size = New Size(60, 21), .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents subfam As New ComboBox With {.Location = New Point(250, 68), .Size = New Size(160, 21)}
    Friend WithEvents RadioButton12 As New RadioButton With {.Location = New Point(700, 70), .Size = New Size(160, 20), .Text = "Solo con stock"}
    Friend WithEvents DataGrid1 As New DataGridView With {.Location = New Point(12, 455), .Size = New Size(680, 135), .ReadOnly = True, .AllowUserToAddRows = False}
    Friend WithEvents Button1 As New Button With {.Location = New Point(12, 600), .Size = New Size(160, 28), .Text = "Añadir tratamiento"}
    Friend WithEvents Button4 As New Button With {.Location = New Point(590, 600), .Size = New Size(100, 28), .Text = "Cerrar"}
    Friend WithEvents Timer1 As New Timer With {.Interval = 100}

    ' ---- The article's fields, as ARTICULOS.cargar_datos fills them and Button2 saves them ----
    Friend WithEvents referencia As New TextBox With {.Location = New Point(120, 8), .Size = New Size(150, 20)}
    Friend WithEvents codigo_de_barras As New TextBox With {.Location = New Point(120, 34), .Size = New Size(150, 20)}
    Friend WithEvents Fabricante As New TextBox With {.Location = New Point(120, 60), .Size = New Size(150, 20)}
    Friend WithEvents descripcion_alta As New TextBox With {.Location = New Point(120, 86), .Size = New Size(300, 20)}
    Friend WithEvents medida As New TextBox With {.Location = New Point(120, 112), .Size = New Size(60, 20)}
    Friend WithEvents Unidades As New RadioButton With {.Location = New Point(190, 112), .Size = New Size(80, 20), .Text = "Unidad/es"}
    Friend WithEvents Kg As New RadioButton With {.Location = New Point(270, 112), .Size = New Size(60, 20), .Text = "Kg/s"}
    Friend WithEvents ltr As New RadioButton With {.Location = New Point(330, 112), .Size = New Size(60, 20), .Text = "Ltr/s"}
    Friend WithEvents CheckBox1 As New CheckBox With {.Location = New Point(440, 8), .Size = New Size(180, 20), .Text = "Activo"}
    Friend WithEvents CheckBox2 As New CheckBox With {.Location = New Point(440, 32), .Size = New Size(180, 20), .Text = "Se combina"}
    Friend WithEvents CheckBox3 As New CheckBox With {.Location = New Point(440, 56), .Size = New Size(180, 20), .Text = "Existe como txupito"}
    Friend WithEvents CheckBox4 As New CheckBox With {.Location = New Point(440, 80), .Size = New Size(180, 20), .Text = "Existe como copa"}
    Friend WithEvents mostrar_en_carta As New CheckBox With {.Location = New Point(440, 104), .Size = New Size(180, 20), .Text = "Mostrar en carta virtual"}
    Friend WithEvents pb_grupo As New ComboBox With {.Location = New Point(520, 130), .Size = New Size(88, 21), .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents prove As New ComboBox With {.Location = New Point(120, 138), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents Label1 As New Label With {.Location = New Point(8, 170), .Size = New Size(300, 16)}
    Friend WithEvents rut_img_calidad As New Label With {.Location = New Point(320, 170), .Size = New Size(300, 16)}
    Friend WithEvents PictureBox1 As New PictureBox With {.Location = New Point(8, 190), .Size = New Size(100, 100), .SizeMode = PictureBoxSizeMode.Zoom}
    Friend WithEvents PictureBox2 As New PictureBox With {.Location = New Point(320, 190), .Size = New Size(100, 100), .SizeMode = PictureBoxSizeMode.Zoom}
    Friend WithEvents fam1 As New ComboBox With {.Location = New Point(80, 8), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents PAG As New TextBox With {.Location = New Point(325, 8), .Size = New Size(40, 20)}
    Friend WithEvents POS As New TextBox With {.Location = New Point(410, 8), .Size = New Size(40, 20)}
    Friend WithEvents fam2 As New ComboBox With {.Location = New Point(80, 34), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents pag2 As New TextBox With {.Location = New Point(325, 34), .Size = New Size(40, 20)}
    Friend WithEvents pos2 As New TextBox With {.Location = New Point(410, 34), .Size = New Size(40, 20)}
    Friend WithEvents fam3 As New ComboBox With {.Location = New Point(80, 60), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents pag3 As New TextBox With {.Location = New Point(325, 60), .Size = New Size(40, 20)}
    Friend WithEvents pos3 As New TextBox With {.Location = New Point(410, 60), .Size = New Size(40, 20)}
    Friend WithEvents fam4 As New ComboBox With {.Location = New Point(80, 86), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents pag4 As New TextBox With {.Location = New Point(325, 86), .Size = New Size(40, 20)}
    Friend WithEvents pos4 As New TextBox With {.Location = New Point(410, 86), .Size = New Size(40, 20)}
    Friend WithEvents fam5 As New ComboBox With {.Location = New Point(80, 112), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents pag5 As New TextBox With {.Location = New Point(325, 112), .Size = New Size(40, 20)}
    Friend WithEvents pos5 As New TextBox With {.Location = New Point(410, 112), .Size = New Size(40, 20)}
    Friend WithEvents fam6 As New ComboBox With {.Location = New Point(80, 138), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents pag6 As New TextBox With {.Location = New Point(325, 138), .Size = New Size(40, 20)}
    Friend WithEvents pos6 As New TextBox With {.Location = New Point(410, 138), .Size = New Size(40, 20)}
    Friend WithEvents fam7 As New ComboBox With {.Location = New Point(80, 164), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents pag7 As New TextBox With {.Location = New Point(325, 164), .Size = New Size(40, 20)}
    Friend WithEvents pos7 As New TextBox With {.Location = New Point(410, 164), .Size = New Size(40, 20)}
    Friend WithEvents fam8 As New ComboBox With {.Location = New Point(80, 190), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents pag8 As New TextBox With {.Location = New Point(325, 190), .Size = New Size(40, 20)}
    Friend WithEvents pos8 As New TextBox With {.Location = New Point(410, 190), .Size = New Size(40, 20)}
    Friend WithEvents fam9 As New ComboBox With {.Location = New Point(80, 216), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents pag9 As New TextBox With {.Location = New Point(325, 216), .Size = New Size(40, 20)}
    Friend WithEvents pos9 As New TextBox With {.Location = New Point(410, 216), .Size = New Size(40, 20)}
    Friend WithEvents fam10 As New ComboBox With {.Location = New Point(80, 242), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents pag10 As New TextBox With {.Location = New Point(325, 242), .Size = New Size(40, 20)}
    Friend WithEvents pos10 As New TextBox With {.Location = New Point(410, 242), .Size = New Size(40, 20)}
    Friend WithEvents rf1 As New TextBox With {.Visible = False}
    Friend WithEvents ps1 As New TextBox With {.Location = New Point(60, 22), .Size = New Size(70, 20)}
    Friend WithEvents pc1 As New TextBox With {.Location = New Point(140, 22), .Size = New Size(70, 20)}
    Friend WithEvents ps2 As New TextBox With {.Location = New Point(60, 46), .Size = New Size(70, 20)}
    Friend WithEvents pc2 As New TextBox With {.Location = New Point(140, 46), .Size = New Size(70, 20)}
    Friend WithEvents ps3 As New TextBox With {.Location = New Point(60, 70), .Size = New Size(70, 20)}
    Friend WithEvents pc3 As New TextBox With {.Location = New Point(140, 70), .Size = New Size(70, 20)}
    Friend WithEvents ps4 As New TextBox With {.Location = New Point(60, 94), .Size = New Size(70, 20)}
    Friend WithEvents pc4 As New TextBox With {.Location = New Point(140, 94), .Size = New Size(70, 20)}
    Friend WithEvents ps5 As New TextBox With {.Location = New Point(60, 118), .Size = New Size(70, 20)}
    Friend WithEvents pc5 As New TextBox With {.Location = New Point(140, 118), .Size = New Size(70, 20)}
    Friend WithEvents ps6 As New TextBox With {.Location = New Point(60, 142), .Size = New Size(70, 20)}
    Friend WithEvents pc6 As New TextBox With {.Location = New Point(140, 142), .Size = New Size(70, 20)}
    Friend WithEvents ps7 As New TextBox With {.Location = New Point(60, 166), .Size = New Size(70, 20)}
    Friend WithEvents pc7 As New TextBox With {.Location = New Point(140, 166), .Size = New Size(70, 20)}
    Friend WithEvents ps8 As New TextBox With {.Location = New Point(60, 190), .Size = New Size(70, 20)}
    Friend WithEvents pc8 As New TextBox With {.Location = New Point(140, 190), .Size = New Size(70, 20)}
    Friend WithEvents ps9 As New TextBox With {.Location = New Point(60, 214), .Size = New Size(70, 20)}
    Friend WithEvents pc9 As New TextBox With {.Location = New Point(140, 214), .Size = New Size(70, 20)}
    Friend WithEvents ingre_1 As New ComboBox With {.Location = New Point(90, 4), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents cant_ingre As New TextBox With {.Location = New Point(340, 4), .Size = New Size(50, 20)}
    Friend WithEvents ci1 As New ComboBox With {.Location = New Point(8, 32), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents c1 As New TextBox With {.Location = New Point(218, 32), .Size = New Size(50, 20)}
    Friend WithEvents ci2 As New ComboBox With {.Location = New Point(8, 56), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents c2 As New TextBox With {.Location = New Point(218, 56), .Size = New Size(50, 20)}
    Friend WithEvents ci3 As New ComboBox With {.Location = New Point(8, 80), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents c3 As New TextBox With {.Location = New Point(218, 80), .Size = New Size(50, 20)}
    Friend WithEvents ci4 As New ComboBox With {.Location = New Point(8, 104), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents c4 As New TextBox With {.Location = New Point(218, 104), .Size = New Size(50, 20)}
    Friend WithEvents ci5 As New ComboBox With {.Location = New Point(8, 128), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents c5 As New TextBox With {.Location = New Point(218, 128), .Size = New Size(50, 20)}
    Friend WithEvents ci6 As New ComboBox With {.Location = New Point(8, 152), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents c6 As New TextBox With {.Location = New Point(218, 152), .Size = New Size(50, 20)}
    Friend WithEvents ci7 As New ComboBox With {.Location = New Point(8, 176), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents c7 As New TextBox With {.Location = New Point(218, 176), .Size = New Size(50, 20)}
    Friend WithEvents ci8 As New ComboBox With {.Location = New Point(8, 200), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents c8 As New TextBox With {.Location = New Point(218, 200), .Size = New Size(50, 20)}
    Friend WithEvents ci9 As New ComboBox With {.Location = New Point(8, 224), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents c9 As New TextBox With {.Location = New Point(218, 224), .Size = New Size(50, 20)}
    Friend WithEvents ci10 As New ComboBox With {.Location = New Point(338, 32), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents c10 As New TextBox With {.Location = New Point(548, 32), .Size = New Size(50, 20)}
    Friend WithEvents ci11 As New ComboBox With {.Location = New Point(338, 56), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents c11 As New TextBox With {.Location = New Point(548, 56), .Size = New Size(50, 20)}
    Friend WithEvents ci12 As New ComboBox With {.Location = New Point(338, 80), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents c12 As New TextBox With {.Location = New Point(548, 80), .Size = New Size(50, 20)}
    Friend WithEvents ci13 As New ComboBox With {.Location = New Point(338, 104), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents c13 As New TextBox With {.Location = New Point(548, 104), .Size = New Size(50, 20)}
    Friend WithEvents ci14 As New ComboBox With {.Location = New Point(338, 128), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents c14 As New TextBox With {.Location = New Point(548, 128), .Size = New Size(50, 20)}
    Friend WithEvents ci15 As New ComboBox With {.Location = New Point(338, 152), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents c15 As New TextBox With {.Location = New Point(548, 152), .Size = New Size(50, 20)}
    Friend WithEvents ci16 As New ComboBox With {.Location = New Point(338, 176), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents c16 As New TextBox With {.Location = New Point(548, 176), .Size = New Size(50, 20)}
    Friend WithEvents ci17 As New ComboBox With {.Location = New Point(338, 200), .Size = New Size(200, 21), .DropDownStyle = ComboBoxStyle.DropDown}
    Friend WithEvents c17 As New TextBox With {.Location = New Point(548, 200), .Size = New Size(50, 20)}
    Friend WithEvents tps1 As New TextBox With {.Location = New Point(60, 22), .Size = New Size(70, 20)}
    Friend WithEvents tpc1 As New TextBox With {.Location = New Point(140, 22), .Size = New Size(70, 20)}
    Friend WithEvents tps2 As New TextBox With {.Location = New Point(60, 46), .Size = New Size(70, 20)}
    Friend WithEvents tpc2 As New TextBox With {.Location = New Point(140, 46), .Size = New Size(70, 20)}
    Friend WithEvents tps3 As New TextBox With {.Location = New Point(60, 70), .Size = New Size(70, 20)}
    Friend WithEvents tpc3 As New TextBox With {.Location = New Point(140, 70), .Size = New Size(70, 20)}
    Friend WithEvents tps4 As New TextBox With {.Location = New Point(60, 94), .Size = New Size(70, 20)}
    Friend WithEvents tpc4 As New TextBox With {.Location = New Point(140, 94), .Size = New Size(70, 20)}
    Friend WithEvents tps5 As New TextBox With {.Location = New Point(60, 118), .Size = New Size(70, 20)}
    Friend WithEvents tpc5 As New TextBox With {.Location = New Point(140, 118), .Size = New Size(70, 20)}
    Friend WithEvents tps6 As New TextBox With {.Location = New Point(60, 142), .Size = New Size(70, 20)}
    Friend WithEvents tpc6 As New TextBox With {.Location = New Point(140, 142), .Size = New Size(70, 20)}
    Friend WithEvents tps7 As New TextBox With {.Location = New Point(60, 166), .Size = New Size(70, 20)}
    Friend WithEvents tpc7 As New TextBox With {.Location = New Point(140, 166), .Size = New Size(70, 20)}
    Friend WithEvents tps8 As New TextBox With {.Location = New Point(60, 190), .Size = New Size(70, 20)}
    Friend WithEvents tpc8 As New TextBox With {.Location = New Point(140, 190), .Size = New Size(70, 20)}
    Friend WithEvents tps9 As New TextBox With {.Location = New Point(60, 214), .Size = New Size(70, 20)}
    Friend WithEvents tpc9 As New TextBox With {.Location = New Point(140, 214), .Size = New Size(70, 20)}
    Friend WithEvents cps1 As New TextBox With {.Location = New Point(60, 22), .Size = New Size(70, 20)}
    Friend WithEvents cpc1 As New TextBox With {.Location = New Point(140, 22), .Size = New Size(70, 20)}
    Friend WithEvents cps2 As New TextBox With {.Location = New Point(60, 46), .Size = New Size(70, 20)}
    Friend WithEvents cpc2 As New TextBox With {.Location = New Point(140, 46), .Size = New Size(70, 20)}
    Friend WithEvents cps3 As New TextBox With {.Location = New Point(60, 70), .Size = New Size(70, 20)}
    Friend WithEvents cpc3 As New TextBox With {.Location = New Point(140, 70), .Size = New Size(70, 20)}
    Friend WithEvents cps4 As New TextBox With {.Location = New Point(60, 94), .Size = New Size(70, 20)}
    Friend WithEvents cpc4 As New TextBox With {.Location = New Point(140, 94), .Size = New Size(70, 20)}
    Friend WithEvents cps5 As New TextBox With {.Location = New Point(60, 118), .Size = New Size(70, 20)}
    Friend WithEvents cpc5 As New TextBox With {.Location = New Point(140, 118), .Size = New Size(70, 20)}
    Friend WithEvents cps6 As New TextBox With {.Location = New Point(60, 142), .Size = New Size(70, 20)}
    Friend WithEvents cpc6 As New TextBox With {.Location = New Point(140, 142), .Size = New Size(70, 20)}
    Friend WithEvents cps7 As New TextBox With {.Location = New Point(60, 166), .Size = New Size(70, 20)}
    Friend WithEvents cpc7 As New TextBox With {.Location = New Point(140, 166), .Size = New Size(70, 20)}
    Friend WithEvents cps8 As New TextBox With {.Location = New Point(60, 190), .Size = New Size(70, 20)}
    Friend WithEvents cpc8 As New TextBox With {.Location = New Point(140, 190), .Size = New Size(70, 20)}
    Friend WithEvents cps9 As New TextBox With {.Location = New Point(60, 214), .Size = New Size(70, 20)}
    Friend WithEvents cpc9 As New TextBox With {.Location = New Point(140, 214), .Size = New Size(70, 20)}
    Friend WithEvents Precio As New TabControl With {.Location = New Point(12, 100), .Size = New Size(680, 330)}
    Friend WithEvents TabPage0 As New TabPage With {.Text = "Datos"}
    Friend WithEvents TabPage5 As New TabPage With {.Text = "Familias"}
    Friend WithEvents TabPage1 As New TabPage With {.Text = "Precios"}
    Friend WithEvents TabPage2 As New TabPage With {.Text = "Combinación"}
    Friend WithEvents TabPage3 As New TabPage With {.Text = "Txupito"}
    Friend WithEvents TabPage4 As New TabPage With {.Text = "Copa"}
    Friend WithEvents DataGrid2 As New DataGridView With {.Location = New Point(700, 120), .Size = New Size(240, 310), .ReadOnly = True, .AllowUserToAddRows = False}
    Friend WithEvents Button2 As New Button With {.Location = New Point(370, 600), .Size = New Size(100, 28), .Text = "Guardar"}

    Private Sub poner_campos()
        Precio.TabPages.Add(TabPage0)
        Precio.TabPages.Add(TabPage5)
        Precio.TabPages.Add(TabPage1)
        Precio.TabPages.Add(TabPage2)
        Precio.TabPages.Add(TabPage3)
        Precio.TabPages.Add(TabPage4)
        TabPage0.Controls.Add(referencia)
        TabPage0.Controls.Add(codigo_de_barras)
        TabPage0.Controls.Add(Fabricante)
        TabPage0.Controls.Add(descripcion_alta)
        TabPage0.Controls.Add(medida)
        TabPage0.Controls.Add(Unidades)
        TabPage0.Controls.Add(Kg)
        TabPage0.Controls.Add(ltr)
        TabPage0.Controls.Add(CheckBox1)
        TabPage0.Controls.Add(CheckBox2)
        TabPage0.Controls.Add(CheckBox3)
        TabPage0.Controls.Add(CheckBox4)
        TabPage0.Controls.Add(mostrar_en_carta)
        TabPage0.Controls.Add(prove)
        TabPage0.Controls.Add(pb_grupo)
        TabPage0.Controls.Add(Label1)
        TabPage0.Controls.Add(rut_img_calidad)
        TabPage0.Controls.Add(PictureBox1)
        TabPage0.Controls.Add(PictureBox2)
        TabPage5.Controls.Add(fam1)
        TabPage5.Controls.Add(PAG)
        TabPage5.Controls.Add(POS)
        TabPage5.Controls.Add(fam2)
        TabPage5.Controls.Add(pag2)
        TabPage5.Controls.Add(pos2)
        TabPage5.Controls.Add(fam3)
        TabPage5.Controls.Add(pag3)
        TabPage5.Controls.Add(pos3)
        TabPage5.Controls.Add(fam4)
        TabPage5.Controls.Add(pag4)
        TabPage5.Controls.Add(pos4)
        TabPage5.Controls.Add(fam5)
        TabPage5.Controls.Add(pag5)
        TabPage5.Controls.Add(pos5)
        TabPage5.Controls.Add(fam6)
        TabPage5.Controls.Add(pag6)
        TabPage5.Controls.Add(pos6)
        TabPage5.Controls.Add(fam7)
        TabPage5.Controls.Add(pag7)
        TabPage5.Controls.Add(pos7)
        TabPage5.Controls.Add(fam8)
        TabPage5.Controls.Add(pag8)
        TabPage5.Controls.Add(pos8)
        TabPage5.Controls.Add(fam9)
        TabPage5.Controls.Add(pag9)
        TabPage5.Controls.Add(pos9)
        TabPage5.Controls.Add(fam10)
        TabPage5.Controls.Add(pag10)
        TabPage5.Controls.Add(pos10)
        TabPage5.Controls.Add(rf1)
        TabPage1.Controls.Add(ps1)
        TabPage1.Controls.Add(pc1)
        TabPage1.Controls.Add(ps2)
        TabPage1.Controls.Add(pc2)
        TabPage1.Controls.Add(ps3)
        TabPage1.Controls.Add(pc3)
        TabPage1.Controls.Add(ps4)
        TabPage1.Controls.Add(pc4)
        TabPage1.Controls.Add(ps5)
        TabPage1.Controls.Add(pc5)
        TabPage1.Controls.Add(ps6)
        TabPage1.Controls.Add(pc6)
        TabPage1.Controls.Add(ps7)
        TabPage1.Controls.Add(pc7)
        TabPage1.Controls.Add(ps8)
        TabPage1.Controls.Add(pc8)
        TabPage1.Controls.Add(ps9)
        TabPage1.Controls.Add(pc9)
        TabPage2.Controls.Add(ingre_1)
        TabPage2.Controls.Add(cant_ingre)
        TabPage2.Controls.Add(ci1)
        TabPage2.Controls.Add(c1)
        TabPage2.Controls.Add(ci2)
        TabPage2.Controls.Add(c2)
        TabPage2.Controls.Add(ci3)
        TabPage2.Controls.Add(c3)
        TabPage2.Controls.Add(ci4)
        TabPage2.Controls.Add(c4)
        TabPage2.Controls.Add(ci5)
        TabPage2.Controls.Add(c5)
        TabPage2.Controls.Add(ci6)
        TabPage2.Controls.Add(c6)
        TabPage2.Controls.Add(ci7)
        TabPage2.Controls.Add(c7)
        TabPage2.Controls.Add(ci8)
        TabPage2.Controls.Add(c8)
        TabPage2.Controls.Add(ci9)
        TabPage2.Controls.Add(c9)
        TabPage2.Controls.Add(ci10)
        TabPage2.Controls.Add(c10)
        TabPage2.Controls.Add(ci11)
        TabPage2.Controls.Add(c11)
        TabPage2.Controls.Add(ci12)
        TabPage2.Controls.Add(c12)
        TabPage2.Controls.Add(ci13)
        TabPage2.Controls.Add(c13)
        TabPage2.Controls.Add(ci14)
        TabPage2.Controls.Add(c14)
        TabPage2.Controls.Add(ci15)
        TabPage2.Controls.Add(c15)
        TabPage2.Controls.Add(ci16)
        TabPage2.Controls.Add(c16)
        TabPage2.Controls.Add(ci17)
        TabPage2.Controls.Add(c17)
        TabPage3.Controls.Add(tps1)
        TabPage3.Controls.Add(tpc1)
        TabPage3.Controls.Add(tps2)
        TabPage3.Controls.Add(tpc2)
        TabPage3.Controls.Add(tps3)
        TabPage3.Controls.Add(tpc3)
        TabPage3.Controls.Add(tps4)
        TabPage3.Controls.Add(tpc4)
        TabPage3.Controls.Add(tps5)
        TabPage3.Controls.Add(tpc5)
        TabPage3.Controls.Add(tps6)
        TabPage3.Controls.Add(tpc6)
        TabPage3.Controls.Add(tps7)
        TabPage3.Controls.Add(tpc7)
        TabPage3.Controls.Add(tps8)
        TabPage3.Controls.Add(tpc8)
        TabPage3.Controls.Add(tps9)
        TabPage3.Controls.Add(tpc9)
        TabPage4.Controls.Add(cps1)
        TabPage4.Controls.Add(cpc1)
        TabPage4.Controls.Add(cps2)
        TabPage4.Controls.Add(cpc2)
        TabPage4.Controls.Add(cps3)
        TabPage4.Controls.Add(cpc3)
        TabPage4.Controls.Add(cps4)
        TabPage4.Controls.Add(cpc4)
        TabPage4.Controls.Add(cps5)
        TabPage4.Controls.Add(cpc5)
        TabPage4.Controls.Add(cps6)
        TabPage4.Controls.Add(cpc6)
        TabPage4.Controls.Add(cps7)
        TabPage4.Controls.Add(cpc7)
        TabPage4.Controls.Add(cps8)
        TabPage4.Controls.Add(cpc8)
        TabPage4.Controls.Add(cps9)
        TabPage4.Controls.Add(cpc9)
        TabPage0.Controls.Add(New Label With {.Text = "Referencia", .Location = New Point(8, 10), .AutoSize = True})
        TabPage0.Controls.Add(New Label With {.Text = "Código de barras", .Location = New Point(8, 36), .AutoSize = True})
        TabPage0.Controls.Add(New Label With {.Text = "Fabricante", .Location = New Point(8, 62), .AutoSize = True})
        TabPage0.Controls.Add(New Label With {.Text = "Descripción larga", .Location = New Point(8, 88), .AutoSize = True})
        TabPage0.Controls.Add(New Label With {.Text = "Medida", .Location = New Point(8, 114), .AutoSize = True})
        TabPage0.Controls.Add(New Label With {.Text = "Proveedor", .Location = New Point(8, 140), .AutoSize = True})
        TabPage0.Controls.Add(New Label With {.Text = "Grupo Bolsa", .Location = New Point(440, 133), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Familia 1", .Location = New Point(8, 10), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Pág.", .Location = New Point(290, 10), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Pos.", .Location = New Point(375, 10), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Familia 2", .Location = New Point(8, 36), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Pág.", .Location = New Point(290, 36), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Pos.", .Location = New Point(375, 36), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Familia 3", .Location = New Point(8, 62), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Pág.", .Location = New Point(290, 62), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Pos.", .Location = New Point(375, 62), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Familia 4", .Location = New Point(8, 88), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Pág.", .Location = New Point(290, 88), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Pos.", .Location = New Point(375, 88), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Familia 5", .Location = New Point(8, 114), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Pág.", .Location = New Point(290, 114), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Pos.", .Location = New Point(375, 114), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Familia 6", .Location = New Point(8, 140), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Pág.", .Location = New Point(290, 140), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Pos.", .Location = New Point(375, 140), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Familia 7", .Location = New Point(8, 166), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Pág.", .Location = New Point(290, 166), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Pos.", .Location = New Point(375, 166), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Familia 8", .Location = New Point(8, 192), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Pág.", .Location = New Point(290, 192), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Pos.", .Location = New Point(375, 192), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Familia 9", .Location = New Point(8, 218), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Pág.", .Location = New Point(290, 218), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Pos.", .Location = New Point(375, 218), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Familia 10", .Location = New Point(8, 244), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Pág.", .Location = New Point(290, 244), .AutoSize = True})
        TabPage5.Controls.Add(New Label With {.Text = "Pos.", .Location = New Point(375, 244), .AutoSize = True})
        TabPage1.Controls.Add(New Label With {.Text = "PVP", .Location = New Point(60, 4), .AutoSize = True})
        TabPage1.Controls.Add(New Label With {.Text = "Coste", .Location = New Point(140, 4), .AutoSize = True})
        TabPage1.Controls.Add(New Label With {.Text = "Tarifa 1", .Location = New Point(8, 24), .AutoSize = True})
        TabPage1.Controls.Add(New Label With {.Text = "Tarifa 2", .Location = New Point(8, 48), .AutoSize = True})
        TabPage1.Controls.Add(New Label With {.Text = "Tarifa 3", .Location = New Point(8, 72), .AutoSize = True})
        TabPage1.Controls.Add(New Label With {.Text = "Tarifa 4", .Location = New Point(8, 96), .AutoSize = True})
        TabPage1.Controls.Add(New Label With {.Text = "Tarifa 5", .Location = New Point(8, 120), .AutoSize = True})
        TabPage1.Controls.Add(New Label With {.Text = "Tarifa 6", .Location = New Point(8, 144), .AutoSize = True})
        TabPage1.Controls.Add(New Label With {.Text = "Tarifa 7", .Location = New Point(8, 168), .AutoSize = True})
        TabPage1.Controls.Add(New Label With {.Text = "Tarifa 8", .Location = New Point(8, 192), .AutoSize = True})
        TabPage1.Controls.Add(New Label With {.Text = "Tarifa 9", .Location = New Point(8, 216), .AutoSize = True})
        TabPage2.Controls.Add(New Label With {.Text = "Ingrediente", .Location = New Point(8, 6), .AutoSize = True})
        TabPage2.Controls.Add(New Label With {.Text = "Cant.", .Location = New Point(300, 6), .AutoSize = True})
        TabPage3.Controls.Add(New Label With {.Text = "PVP", .Location = New Point(60, 4), .AutoSize = True})
        TabPage3.Controls.Add(New Label With {.Text = "Coste", .Location = New Point(140, 4), .AutoSize = True})
        TabPage3.Controls.Add(New Label With {.Text = "Tarifa 1", .Location = New Point(8, 24), .AutoSize = True})
        TabPage3.Controls.Add(New Label With {.Text = "Tarifa 2", .Location = New Point(8, 48), .AutoSize = True})
        TabPage3.Controls.Add(New Label With {.Text = "Tarifa 3", .Location = New Point(8, 72), .AutoSize = True})
        TabPage3.Controls.Add(New Label With {.Text = "Tarifa 4", .Location = New Point(8, 96), .AutoSize = True})
        TabPage3.Controls.Add(New Label With {.Text = "Tarifa 5", .Location = New Point(8, 120), .AutoSize = True})
        TabPage3.Controls.Add(New Label With {.Text = "Tarifa 6", .Location = New Point(8, 144), .AutoSize = True})
        TabPage3.Controls.Add(New Label With {.Text = "Tarifa 7", .Location = New Point(8, 168), .AutoSize = True})
        TabPage3.Controls.Add(New Label With {.Text = "Tarifa 8", .Location = New Point(8, 192), .AutoSize = True})
        TabPage3.Controls.Add(New Label With {.Text = "Tarifa 9", .Location = New Point(8, 216), .AutoSize = True})
        TabPage4.Controls.Add(New Label With {.Text = "PVP", .Location = New Point(60, 4), .AutoSize = True})
        TabPage4.Controls.Add(New Label With {.Text = "Coste", .Location = New Point(140, 4), .AutoSize = True})
        TabPage4.Controls.Add(New Label With {.Text = "Tarifa 1", .Location = New Point(8, 24), .AutoSize = True})
        TabPage4.Controls.Add(New Label With {.Text = "Tarifa 2", .Location = New Point(8, 48), .AutoSize = True})
        TabPage4.Controls.Add(New Label With {.Text = "Tarifa 3", .Location = New Point(8, 72), .AutoSize = True})
        TabPage4.Controls.Add(New Label With {.Text = "Tarifa 4", .Location = New Point(8, 96), .AutoSize = True})
        TabPage4.Controls.Add(New Label With {.Text = "Tarifa 5", .Location = New Point(8, 120), .AutoSize = True})
        TabPage4.Controls.Add(New Label With {.Text = "Tarifa 6", .Location = New Point(8, 144), .AutoSize = True})
        TabPage4.Controls.Add(New Label With {.Text = "Tarifa 7", .Location = New Point(8, 168), .AutoSize = True})
        TabPage4.Controls.Add(New Label With {.Text = "Tarifa 8", .Location = New Point(8, 192), .AutoSize = True})
        TabPage4.Controls.Add(New Label With {.Text = "Tarifa 9", .Location = New Point(8, 216), .AutoSize = True})
        Controls.Add(New Label With {.Text = "TAG / Nº de serie", .Location = New Point(700, 100), .AutoSize = True})
        Controls.AddRange(New Control() {Precio, DataGrid2, Button2})
    End Sub

    Public Sub New()
        Text = "Artículo"
        ClientSize = New Size(960, 640)
        iva.Items.AddRange(New Object() {"21", "10", "4", "21", "22", "0", "5"})
        pb_grupo.Items.AddRange(New Object() {"Seleccione", "Grupo 1", "Grupo 2", "Grupo 3", "Grupo 4", "Grupo 5", "Grupo 6", "Grupo 7 ", "Grupo 8"})
        Controls.Add(New Label With {.Text = "Código", .Location = New Point(12, 15), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Descripción", .Location = New Point(12, 43), .AutoSize = True})
        Controls.Add(New Label With {.Text = "IVA", .Location = New Point(12, 71), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Subfamilia", .Location = New Point(180, 71), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Tratamientos", .Location = New Point(12, 438), .AutoSize = True})
        Controls.AddRange(New Control() {cod, desc, iva, subfam, RadioButton12, DataGrid1, Button1, Button4})
        poner_campos()
    End Sub

    ''' <summary>The field of that name (the controls here have no Name for Controls.Find).</summary>
    Private Function campo(ByVal nombre As String) As Control
        Return CType(GetType(listart).GetProperty(nombre, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Me), Control)
    End Function

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        ARTICULOS.cargar_datos(cod.Text)
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand("SELECT descripcion, iva, pb_grupo FROM ARTICULOS WHERE ID=@id", con)
            cmd.Parameters.AddWithValue("@id", cod.Text)
            con.Open()
            Using r = cmd.ExecuteReader()
                If r.Read() Then
                    desc.Text = r("descripcion").ToString
                    If Val(r("iva").ToString) < iva.Items.Count Then iva.SelectedIndex = CInt(Val(r("iva").ToString))
                    If Val(r("pb_grupo").ToString) < pb_grupo.Items.Count Then pb_grupo.SelectedIndex = CInt(Val(r("pb_grupo").ToString))
                End If
            End Using
        End Using
        Form1.showgrid_veterinaria_list_art(cod.Text)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        alta_tratamiento_list.ShowDialog()
    End Sub

    ''' <summary>
    ''' Saves the fields back to the article's ARTICULOS row (families as the code before the
    ''' first space of their text), then refreshes the article list and closes.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim valores As New Dictionary(Of String, Object) From {
            {"codigo", referencia.Text}, {"descripcion", desc.Text}, {"descripcion_alta", descripcion_alta.Text},
            {"codigo_de_barras", codigo_de_barras.Text}, {"fabricante", Fabricante.Text}, {"unidades_o_medida", medida.Text},
            {"unidad_medida", If(Kg.Checked, "Kg/s", If(ltr.Checked, "Ltr/s", "Unidad/es"))},
            {"iva", CStr(Math.Max(0, iva.SelectedIndex))}, {"ingrediente", CStr(Math.Max(0, ingre_1.SelectedIndex))},
            {"cant_ingrediente", cant_ingre.Text}, {"activo", If(CheckBox1.Checked, "1", "0")},
            {"combinable", If(CheckBox2.Checked, "1", "0")}, {"chupito", If(CheckBox3.Checked, "1", "0")},
            {"copa", If(CheckBox4.Checked, "1", "0")}, {"mostrar_en_carta_virtual", If(mostrar_en_carta.Checked, "1", "0")},
            {"pb_grupo", CStr(Math.Max(0, pb_grupo.SelectedIndex))}}
        For i = 1 To 10
            Dim sufijo = If(i = 1, "", CStr(i))
            Dim familia = campo("fam" & i).Text.Trim
            valores("familia" & sufijo) = If(familia.Contains(" "), familia.Substring(0, familia.IndexOf(" ")), familia)
            valores("pagina" & sufijo) = campo(If(i = 1, "PAG", "pag" & i)).Text
            valores("posicion" & sufijo) = campo(If(i = 1, "POS", "pos" & i)).Text
        Next
        For Each prefijo In {"ps", "pc", "tps", "tpc", "cps", "cpc"}
            For i = 1 To 9
                valores(prefijo & i) = campo(prefijo & i).Text
            Next
        Next
        For i = 1 To 17
            valores("ingpos" & i) = CStr(Math.Max(0, CType(campo("ci" & i), ComboBox).SelectedIndex))
            valores("ingcant" & i) = campo("c" & i).Text
        Next
        Dim columnas = valores.Keys.ToList()
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand("UPDATE ARTICULOS SET " & String.Join(", ", columnas.Select(Function(c, i) "`" & c & "`=@p" & i)) & " WHERE ID=@id", con)
            For i = 0 To columnas.Count - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(columnas(i)))
            Next
            cmd.Parameters.AddWithValue("@id", cod.Text)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
        Form1.llenarARTICULOS_nuevo()
        Me.Hide()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Hide()
    End Sub
End Class
