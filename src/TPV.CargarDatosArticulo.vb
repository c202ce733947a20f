' Loads one article by its ID from the ARTICULOS table into the controls of dat_Art_temp and the
' price fields of this form, then finishes the sale for it along one of three paths. Combinable,
' shot or glass articles open the ventcomb dialog. Size/colour articles open the TPV_talla_color
' dialog. All other articles go through stock deduction with añadir_scan, the discount, an
' optional time stamp and tag choice, and then one añadir_linea call, plus one extra line per lot
' component. Form1.dbCon is shared: it is closed and reopened around the article query and again
' around the optional offer query. The offer query runs after the article query, so an active
' offer replaces the prices loaded from the tier and bag columns. Before it returns, the method
' resets the quantity, discount, invitation and brand fields that the caller set for this article.
Imports System.Data
Imports MySql.Data.MySqlClient
Imports System.Management
Imports System.Data.OleDb

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' id is matched against the ARTICULOS ID column. tipo chooses the discount source: "TPV" uses
    ''' d_temp and "factura" uses Linea_factura_a_cliente.descuento_linea. Any other value applies
    ''' no discount and does not assign imp_sdto, so imp_sdto keeps its previous text.
    ''' </summary>
    Sub cargar_Datos_art(ByVal id As String, Optional ByVal tipo As String = "TPV")
        ' These locals start as Nothing. When a column read below fails, the variable stays
        ' Nothing, and VB string comparison treats Nothing like "". A failed talla_color read
        ' therefore counts as not "1" and leads to the normal line path. lot stays Nothing unless
        ' usa_lotes is "1".
        Dim pir As String, pir2 As String, lot As String, lot_art As String, pla As String
        ' c is given to añadir_linea as the kitchen-print value. It ends up as the imprimir_cocina
        ' column value, or as "2" when imprimir_cocina_2 is "1".
        Dim c As String, base_tari_minutos As String, talla_color As String, imp_coc_2 As String

        ' Set from Crack_GRUPO and tested with My.Settings.en_Crack to choose between
        ' tier-specific and flat bag surcharges.
        Dim crack_grup As String
        ' Keeps "0" unless both bag settings are "1" and the row has pb_es_bolsa.
        Dim ima_facturar_consumo As String = "0"

        ' An empty id returns before anything is reset, so Cantidad, d_temp, en_invitacion and
        ' Marca keep what the caller typed.
        If id = "" Then
            Exit Sub
        Else
            ' These defaults are what the form shows when a column is missing or unreadable,
            ' because each optional read below sits in its own Try with an empty Catch. cod, Ncod,
            ' desc, pos and pag are not reset here and keep the previous article's text if no row
            ' is found.
            With dat_Art_temp
                .lote.Checked = False
                .MR.Text = "0"
                .DR.SelectedIndex = 0
                ' The shot and glass extras on ventcomb are hidden for every article and shown
                ' again only when chupito or copa is "1".
                ventcomb.art30.Visible = False
                ventcomb.art31.Visible = False
                .CheckBox12.Checked = False
                .t_e_c_h.Text = ""
                .t_e_l.Text = ""
                .p_tratamiento.Text = ""
                .especie.Text = ""

                Dim conec As Boolean = True

                ' The shared connection is closed before it is opened again, so Open does not fail
                ' on an already open connection left by another query.
                If Form1.dbCon IsNot Nothing Then
                    Form1.dbCon.Close()
                End If


                Try
                    Form1.dbCon.Open()
                Catch
                    ' If Open throws, Form1.Conexion is called, and the command below uses
                    ' whatever Form1.dbCon holds afterwards.
                    Form1.Conexion()

                End Try




                Dim dbcmd As New MySqlCommand
                dbcmd.Connection = Form1.dbCon


                ' When controlar_empenos is "1", the row must also have art_empenado_pasado_venta
                ' or art_vendido set to '1'. For any other article no row matches, the loop body
                ' never runs, and the method continues with the reset defaults and the previous
                ' article's leftover cod and desc.
                If My.Settings.controlar_empenos = "1" Then
                    dbcmd.CommandText = "SELECT * FROM `ARTICULOS` WHERE (`ID`=@id) and ((art_empenado_pasado_venta='1') or  (art_vendido='1'));"
                Else
                    dbcmd.CommandText = "SELECT * FROM `ARTICULOS` WHERE (`ID`=@id);"
                End If
                ' The ID goes in as a parameter, so quotes in id do not change the SQL.
                dbcmd.Parameters.AddWithValue("@id", id)

                dbcmd.CommandType = CommandType.Text


                ' A lookup by ID is expected to return one row. If several rows match, each later
                ' row overwrites the controls set by the one before it.
                Dim reader As IDataReader = dbcmd.ExecuteReader()
                Do While reader.Read()
                    ' These five columns, and activo, combinable, chupito and copa further down,
                    ' are read outside any Try. A missing column or a NULL value throws out of the
                    ' method, leaving the connection open and the caller's fields not reset.
                    .cod.Text = reader("id")
                    .Ncod.Text = reader("codigo")
                    .desc.Text = reader("descripcion")

                    .pos.Text = reader("posicion")
                    .pag.Text = reader("pagina")
                    Try
                        ' crack_grup stays Nothing when the column is absent, so only
                        ' My.Settings.en_Crack can then turn on the tier bag surcharge.
                        crack_grup = reader("Crack_GRUPO")
                    Catch ex As Exception

                    End Try

                    Try
                        pir = reader("pirotecnia")
                        ' Only a pirotecnia value of "1" loads mr and DR. For any other article MR
                        ' keeps "0" and DR keeps index 0, which are the values later multiplied
                        ' and passed to añadir_linea.
                        If pir = "1" Then
                            .pirotecnia.Checked = True

                            Try
                                .MR.Text = reader("mr")
                            Catch ex As Exception

                            End Try

                            Try
                                ' Int truncates toward minus infinity, so a stored 2.7 selects
                                ' index 2. An index outside the list throws, is swallowed, and
                                ' leaves DR at 0.
                                .DR.SelectedIndex = Int(reader("DR"))
                            Catch ex As Exception

                            End Try
                        Else
                            .pirotecnia.Checked = False
                        End If
                    Catch ex As Exception

                    End Try
                    Try
                        ' Decides at the branch near the end whether the size/colour dialog
                        ' replaces the normal line.
                        talla_color = reader("talla_color")
                    Catch
                    End Try

                    ' All four reads share one Try. If t_e_l fails, t_e_c_h is already set but
                    ' p_tratamiento and especie stay at the "" set above.
                    Try
                        .t_e_c_h.Text = reader("t_e_c_h")
                        .t_e_l.Text = reader("t_e_l")
                        .p_tratamiento.Text = reader("p_tratamiento")
                        .especie.Text = reader("especie")
                    Catch ex As Exception

                    End Try
                    Try
                        ' The lote checkbox drives the loop after añadir_linea that adds one "(L)"
                        ' line for each row of DataGrid4.
                        lot_art = reader("lote")
                        If lot_art = "1" Then
                            .lote.Checked = True


                        Else
                            .lote.Checked = False
                        End If
                    Catch ex As Exception

                    End Try

                    Try
                        pla = reader("veterinaria")
                        ' A veterinaria value of "1" sets both the checkbox and the form-level
                        ' tiene_receta. The checkbox is tested after the connection closes to call
                        ' cargar_tratamiento with the article code.
                        If pla = "1" Then
                            .CheckBox12.Checked = True
                            tiene_receta = True

                        Else
                            .CheckBox12.Checked = False
                            tiene_receta = False
                        End If
                    Catch ex As Exception

                    End Try
                    Try
                        ' cant_promo3x2 is truncated with Int before display, so 3.9 shows as 3.
                        ' If it cannot be read, the promo box is still checked and the old text
                        ' remains.
                        pir2 = reader("promo3x2")
                        If pir2 = "1" Then
                            .promo3x2.Checked = True

                            Try
                                .cant_promo3x2.Text = Int(reader("cant_promo3x2"))
                            Catch ex As Exception

                            End Try

                        Else
                            .promo3x2.Checked = False
                        End If
                    Catch ex As Exception

                    End Try
                    Try
                        ' The filename column text goes straight into Label1.
                        .Label1.Text = reader("filename")
                    Catch

                    End Try

                    Try
                        ' c receives the first kitchen flag's raw value. If the column is missing,
                        ' c stays Nothing unless the second flag sets it.
                        c = reader("imprimir_cocina")
                        If c = "1" Then
                            .CheckBox16.Checked = True
                        Else
                            .CheckBox16.Checked = False
                        End If
                    Catch ex As Exception

                    End Try

                    Try
                        imp_coc_2 = reader("imprimir_cocina_2")
                        If imp_coc_2 = "1" Then
                            .CheckBox5.Checked = True
                            ' The second kitchen flag overrides the first. With imprimir_cocina
                            ' "1" and imprimir_cocina_2 "1", c becomes "2". With imprimir_cocina_2
                            ' "0", c keeps the imprimir_cocina value.
                            c = "2"
                        Else
                            .CheckBox5.Checked = False
                        End If
                    Catch ex As Exception
                    End Try


                    Try
                        base_tari_minutos = reader("tarificacion_minutos")
                    Catch ex As Exception

                    End Try

                    ' Per-minute articles load their minimum and free minutes. The checked
                    ' tari_minutos box also adds the "[HH:mm] " prefix to the description before
                    ' the line is added.
                    If base_tari_minutos = "1" Then

                        .tari_minutos.Checked = True
                        Try
                            .min_min.Text = reader("minutos_minimos")
                        Catch ex As Exception

                        End Try
                        Try
                            .min_gratu.Text = reader("minutos_gratis")
                        Catch ex As Exception

                        End Try
                    Else
                        .tari_minutos.Checked = False
                    End If

                    ' A non-empty tarifa_puntual chooses the price tier ahead of ntarifa.Text. The
                    ' string is compared with numeric Case values, so "3" matches Case 3. A value
                    ' outside 1 to 9 matches no case and leaves the six price fields unchanged,
                    ' and non-numeric text throws an InvalidCastException.
                    If tarifa_puntual <> "" Then
                        Select Case tarifa_puntual
                            Case 1
                                ' When Pu is visible, all six price fields are set to "0" instead
                                ' of being read, and this holds for every tier. Otherwise tier N
                                ' reads the columns ending in N, for example tier 4 reads ps4,
                                ' tps4, pc4, cpc4, tpc4 and cps4. These reads are not in a Try, so
                                ' a NULL throws out of the method.
                                If Pu.Visible = True Then
                                    tps.Text = "0"
                                    ps.Text = "0"
                                    pc.Text = "0"
                                    cpc.Text = "0"
                                    cps.Text = "0"
                                    tpc.Text = "0"
                                Else
                                    tps.Text = reader("tps1")
                                    ps.Text = reader("ps1")
                                    pc.Text = reader("pc1")
                                    cpc.Text = reader("cpc1")
                                    cps.Text = reader("cps1")
                                    tpc.Text = reader("tpc1")
                                End If
                            Case 2
                                If Pu.Visible = True Then
                                    tps.Text = "0"
                                    ps.Text = "0"
                                    pc.Text = "0"
                                    cpc.Text = "0"
                                    cps.Text = "0"
                                    tpc.Text = "0"
                                Else
                                    ps.Text = reader("ps2")
                                    tpc.Text = reader("tpc2")
                                    cpc.Text = reader("cpc2")
                                    pc.Text = reader("pc2")
                                    cps.Text = reader("cps2")
                                    tps.Text = reader("tps2")
                                End If

                            Case 3
                                If Pu.Visible = True Then
                                    tps.Text = "0"
                                    ps.Text = "0"
                                    pc.Text = "0"
                                    cpc.Text = "0"
                                    cps.Text = "0"
                                    tpc.Text = "0"
                                Else
                                    ps.Text = reader("ps3")
                                    pc.Text = reader("pc3")
                                    cpc.Text = reader("cpc3")
                                    cps.Text = reader("cps3")
                                    tpc.Text = reader("tpc3")
                                    tps.Text = reader("tps3")
                                End If


                            Case 4
                                If Pu.Visible = True Then
                                    tps.Text = "0"
                                    ps.Text = "0"
                                    pc.Text = "0"
                                    cpc.Text = "0"
                                    cps.Text = "0"
                                    tpc.Text = "0"
                                Else
                                    ps.Text = reader("ps4")
                                    tps.Text = reader("tps4")
                                    pc.Text = reader("pc4")
                                    cpc.Text = reader("cpc4")
                                    tpc.Text = reader("tpc4")
                                    cps.Text = reader("cps4")
                                End If


                            Case 5
                                If Pu.Visible = True Then
                                    tps.Text = "0"
                                    ps.Text = "0"
                                    pc.Text = "0"
                                    cpc.Text = "0"
                                    cps.Text = "0"
                                    tpc.Text = "0"
                                Else
                                    tps.Text = reader("tps5")
                                    tpc.Text = reader("tpc5")
                                    ps.Text = reader("ps5")
                                    pc.Text = reader("pc5")
                                    cps.Text = reader("cps5")
                                    cpc.Text = reader("cpc5")
                                End If
                            Case 6
                                If Pu.Visible = True Then
                                    tps.Text = "0"
                                    ps.Text = "0"
                                    pc.Text = "0"
                                    cpc.Text = "0"
                                    cps.Text = "0"
                                    tpc.Text = "0"
                                Else
                                    tpc.Text = reader("tpc6")
                                    cps.Text = reader("cps6")
                                    tps.Text = reader("tps6")
                                    pc.Text = reader("pc6")
                                    tpc.Text = reader("tpc6")
                                    ps.Text = reader("ps6")
                                    cpc.Text = reader("cpc6")
                                End If

                            Case 7
                                If Pu.Visible = True Then
                                    tps.Text = "0"
                                    ps.Text = "0"
                                    pc.Text = "0"
                                    cpc.Text = "0"
                                    cps.Text = "0"
                                    tpc.Text = "0"
                                Else
                                    pc.Text = reader("pc7")
                                    ps.Text = reader("ps7")
                                    tps.Text = reader("tps7")
                                    cpc.Text = reader("cpc7")
                                    cps.Text = reader("cps7")
                                    tpc.Text = reader("tpc7")
                                End If

                            Case 8
                                If Pu.Visible = True Then
                                    tps.Text = "0"
                                    ps.Text = "0"
                                    pc.Text = "0"
                                    cpc.Text = "0"
                                    cps.Text = "0"
                                    tpc.Text = "0"
                                Else
                                    cps.Text = reader("cps8")
                                    cpc.Text = reader("cpc8")
                                    tpc.Text = reader("tpc8")
                                    tps.Text = reader("tps8")
                                    pc.Text = reader("pc8")
                                    ps.Text = reader("ps8")
                                End If

                            Case 9
                                If Pu.Visible = True Then
                                    tps.Text = "0"
                                    ps.Text = "0"
                                    pc.Text = "0"
                                    cpc.Text = "0"
                                    cps.Text = "0"
                                    tpc.Text = "0"
                                Else
                                    tpc.Text = reader("tpc9")
                                    cpc.Text = reader("cpc9")
                                    cps.Text = reader("cps9")
                                    ps.Text = reader("ps9")
                                    tps.Text = reader("tps9")
                                    pc.Text = reader("pc9")
                                End If

                        End Select
                    Else
                        ' The same tier-to-column mapping as above, keyed on ntarifa.Text when no
                        ' occasional tier is set. For example, ntarifa "2" with Pu hidden reads
                        ' ps2, tpc2, cpc2, pc2, cps2 and tps2.
                        Select Case ntarifa.Text
                            Case 1
                                If Pu.Visible = True Then
                                    tps.Text = "0"
                                    ps.Text = "0"
                                    pc.Text = "0"
                                    cpc.Text = "0"
                                    cps.Text = "0"
                                    tpc.Text = "0"
                                Else
                                    tps.Text = reader("tps1")
                                    ps.Text = reader("ps1")
                                    pc.Text = reader("pc1")
                                    cpc.Text = reader("cpc1")
                                    cps.Text = reader("cps1")
                                    tpc.Text = reader("tpc1")
                                End If
                            Case 2
                                If Pu.Visible = True Then
                                    tps.Text = "0"
                                    ps.Text = "0"
                                    pc.Text = "0"
                                    cpc.Text = "0"
                                    cps.Text = "0"
                                    tpc.Text = "0"
                                Else
                                    ps.Text = reader("ps2")
                                    tpc.Text = reader("tpc2")
                                    cpc.Text = reader("cpc2")
                                    pc.Text = reader("pc2")
                                    cps.Text = reader("cps2")
                                    tps.Text = reader("tps2")
                                End If

                            Case 3
                                If Pu.Visible = True Then
                                    tps.Text = "0"
                                    ps.Text = "0"
                                    pc.Text = "0"
                                    cpc.Text = "0"
                                    cps.Text = "0"
                                    tpc.Text = "0"
                                Else
                                    ps.Text = reader("ps3")
                                    pc.Text = reader("pc3")
                                    cpc.Text = reader("cpc3")
                                    cps.Text = reader("cps3")
                                    tpc.Text = reader("tpc3")
                                    tps.Text = reader("tps3")
                                End If

                            Case 4
                                If Pu.Visible = True Then
                                    tps.Text = "0"
                                    ps.Text = "0"
                                    pc.Text = "0"
                                    cpc.Text = "0"
                                    cps.Text = "0"
                                    tpc.Text = "0"
                                Else
                                    ps.Text = reader("ps4")
                                    tps.Text = reader("tps4")
                                    pc.Text = reader("pc4")
                                    cpc.Text = reader("cpc4")
                                    tpc.Text = reader("tpc4")
                                    cps.Text = reader("cps4")
                                End If

                            Case 5
                                If Pu.Visible = True Then
                                    tps.Text = "0"
                                    ps.Text = "0"
                                    pc.Text = "0"
                                    cpc.Text = "0"
                                    cps.Text = "0"
                                    tpc.Text = "0"
                                Else
                                    tps.Text = reader("tps5")
                                    tpc.Text = reader("tpc5")
                                    ps.Text = reader("ps5")
                                    pc.Text = reader("pc5")
                                    cps.Text = reader("cps5")
                                    cpc.Text = reader("cpc5")
                                End If

                            Case 6
                                If Pu.Visible = True Then
                                    tps.Text = "0"
                                    ps.Text = "0"
                                    pc.Text = "0"
                                    cpc.Text = "0"
                                    cps.Text = "0"
                                    tpc.Text = "0"
                                Else
                                    tpc.Text = reader("tpc6")
                                    cps.Text = reader("cps6")
                                    tps.Text = reader("tps6")
                                    pc.Text = reader("pc6")
                                    tpc.Text = reader("tpc6")
                                    ps.Text = reader("ps6")
                                    cpc.Text = reader("cpc6")
                                End If


                            Case 7
                                If Pu.Visible = True Then
                                    tps.Text = "0"
                                    ps.Text = "0"
                                    pc.Text = "0"
                                    cpc.Text = "0"
                                    cps.Text = "0"
                                    tpc.Text = "0"
                                Else
                                    pc.Text = reader("pc7")
                                    ps.Text = reader("ps7")
                                    tps.Text = reader("tps7")
                                    cpc.Text = reader("cpc7")
                                    cps.Text = reader("cps7")
                                    tpc.Text = reader("tpc7")
                                End If

                            Case 8
                                If Pu.Visible = True Then
                                    tps.Text = "0"
                                    ps.Text = "0"
                                    pc.Text = "0"
                                    cpc.Text = "0"
                                    cps.Text = "0"
                                    tpc.Text = "0"
                                Else
                                    cps.Text = reader("cps8")
                                    cpc.Text = reader("cpc8")
                                    tpc.Text = reader("tpc8")
                                    tps.Text = reader("tps8")
                                    pc.Text = reader("pc8")
                                    ps.Text = reader("ps8")
                                End If

                            Case 9
                                If Pu.Visible = True Then
                                    tps.Text = "0"
                                    ps.Text = "0"
                                    pc.Text = "0"
                                    cpc.Text = "0"
                                    cps.Text = "0"
                                    tpc.Text = "0"
                                Else
                                    tpc.Text = reader("tpc9")
                                    cpc.Text = reader("cpc9")
                                    cps.Text = reader("cps9")
                                    ps.Text = reader("ps9")
                                    tps.Text = reader("tps9")
                                    pc.Text = reader("pc9")
                                End If


                        End Select
                    End If

                    ' These four flags are required columns. Each is compared with "1", and any
                    ' other value, including "0", clears the matching checkbox.
                    Dim act As String = reader("activo")
                    Dim comb As String = reader("combinable")
                    Dim chu As String = reader("chupito")
                    Dim copa As String = reader("copa")


                    If act = "1" Then
                        .CheckBox1.Checked = True
                    Else
                        .CheckBox1.Checked = False
                    End If

                    ' Combinable articles load 30 ingredient slots. Val turns a non-numeric ingpos
                    ' into 0, which selects the first item, while "5" selects index 5. An index
                    ' past the end of a list throws out of the method.
                    If comb = "1" Then
                        .CheckBox2.Checked = True

                        .ci1.SelectedIndex = Val(reader("ingpos1"))
                        .ci2.SelectedIndex = Val(reader("ingpos2"))
                        .ci3.SelectedIndex = Val(reader("ingpos3"))
                        .ci4.SelectedIndex = Val(reader("ingpos4"))
                        .ci5.SelectedIndex = Val(reader("ingpos5"))
                        .ci6.SelectedIndex = Val(reader("ingpos6"))
                        .ci7.SelectedIndex = Val(reader("ingpos7"))
                        .ci8.SelectedIndex = Val(reader("ingpos8"))
                        .ci9.SelectedIndex = Val(reader("ingpos9"))
                        .ci17.SelectedIndex = Val(reader("ingpos17"))
                        .ci16.SelectedIndex = Val(reader("ingpos16"))
                        .ci15.SelectedIndex = Val(reader("ingpos15"))
                        .ci14.SelectedIndex = Val(reader("ingpos14"))
                        .ci13.SelectedIndex = Val(reader("ingpos13"))
                        .ci12.SelectedIndex = Val(reader("ingpos12"))
                        .ci11.SelectedIndex = Val(reader("ingpos11"))
                        .ci10.SelectedIndex = Val(reader("ingpos10"))
                        .ci18.SelectedIndex = Val(reader("ingpos18"))
                        .ci19.SelectedIndex = Val(reader("ingpos19"))
                        .ci20.SelectedIndex = Val(reader("ingpos20"))
                        .ci21.SelectedIndex = Val(reader("ingpos21"))
                        .ci22.SelectedIndex = Val(reader("ingpos22"))
                        .ci23.SelectedIndex = Val(reader("ingpos23"))
                        .ci24.SelectedIndex = Val(reader("ingpos24"))
                        .ci25.SelectedIndex = Val(reader("ingpos25"))
                        .ci26.SelectedIndex = Val(reader("ingpos26"))
                        .ci27.SelectedIndex = Val(reader("ingpos27"))
                        .ci28.SelectedIndex = Val(reader("ingpos28"))
                        .ci29.SelectedIndex = Val(reader("ingpos29"))
                        .ci30.SelectedIndex = Val(reader("ingpos30"))
                        ' Quantities are copied as raw text. The thirtieth quantity goes to c30b,
                        ' not a c30 control.
                        .c1.Text = reader("ingcant1")
                        .c2.Text = reader("ingcant2")
                        .c3.Text = reader("ingcant3")
                        .c4.Text = reader("ingcant4")
                        .c5.Text = reader("ingcant5")
                        .c6.Text = reader("ingcant6")
                        .c7.Text = reader("ingcant7")
                        .c8.Text = reader("ingcant8")
                        .c9.Text = reader("ingcant9")
                        .c10.Text = reader("ingcant10")
                        .c11.Text = reader("ingcant11")
                        .c12.Text = reader("ingcant12")
                        .c13.Text = reader("ingcant13")
                        .c14.Text = reader("ingcant14")
                        .c15.Text = reader("ingcant15")
                        .c16.Text = reader("ingcant16")
                        .c17.Text = reader("ingcant17")
                        .c18.Text = reader("ingcant18")
                        .c19.Text = reader("ingcant19")
                        .c20.Text = reader("ingcant20")
                        .c21.Text = reader("ingcant21")
                        .c22.Text = reader("ingcant22")
                        .c23.Text = reader("ingcant23")
                        .c24.Text = reader("ingcant24")
                        .c25.Text = reader("ingcant25")
                        .c26.Text = reader("ingcant26")
                        .c27.Text = reader("ingcant27")
                        .c28.Text = reader("ingcant28")
                        .c29.Text = reader("ingcant29")
                        .c30b.Text = reader("ingcant30")

                    Else
                        .CheckBox2.Checked = False

                    End If

                    ' Together with copa, chupito reveals art30 or art31 on ventcomb and sends the
                    ' article to the combination dialog instead of a direct line.
                    If chu = "1" Then
                        .CheckBox3.Checked = True
                    Else
                        .CheckBox3.Checked = False
                    End If

                    If copa = "1" Then
                        .CheckBox4.Checked = True
                    Else
                        .CheckBox4.Checked = False
                    End If

                    ' Val of the iva column becomes the VAT list index, and añadir_linea later
                    ' receives that index, not a rate.
                    .iva.SelectedIndex = Val(reader("iva"))

                    ' Stock tracking loads up to nine ingredient links, each in its own Try, so a
                    ' missing slot leaves the list at whatever index it had before. After the
                    ' connection closes, index 0 counts as "no ingredient" and is skipped.
                    If My.Settings.controlar_stock = "1" Then
                        'ingrediente 1
                        Try
                            ' The column value is assigned to SelectedIndex by implicit
                            ' conversion. A NULL or an out-of-range value throws, and the catch
                            ' skips the quantity for that slot too.
                            .ingre_1.SelectedIndex = reader("ingrediente")
                            .cant_ingre.Text = reader("cant_ingrediente")
                        Catch

                        End Try
                        'ingrediente 2
                        Try
                            .ingre_2.SelectedIndex = reader("ingrediente_2")
                            .cant_ingre_2.Text = reader("cant_ingrediente_2")
                        Catch

                        End Try
                        'ingrediente 3
                        Try
                            .ingre_3.SelectedIndex = reader("ingrediente_3")
                            .cant_ingre_3.Text = reader("cant_ingrediente_3")
                        Catch

                        End Try
                        'ingrediente 4
                        Try
                            .ingre_4.SelectedIndex = reader("ingrediente_4")
                            .cant_ingre_4.Text = reader("cant_ingrediente_4")
                        Catch

                        End Try
                        'ingrediente 5
                        Try
                            .ingre_5.SelectedIndex = reader("ingrediente_5")
                            .cant_ingre_5.Text = reader("cant_ingrediente_5")
                        Catch

                        End Try
                        'ingrediente 6
                        Try
                            .ingre_6.SelectedIndex = reader("ingrediente_6")
                            .cant_ingre_6.Text = reader("cant_ingrediente_6")
                        Catch

                        End Try
                        'ingrediente 7
                        Try
                            .ingre_7.SelectedIndex = reader("ingrediente_7")
                            .cant_ingre_7.Text = reader("cant_ingrediente_7")
                        Catch

                        End Try
                        'ingrediente 8
                        Try
                            .ingre_8.SelectedIndex = reader("ingrediente_8")
                            .cant_ingre_8.Text = reader("cant_ingrediente_8")
                        Catch

                        End Try
                        'ingrediente 9
                        Try
                            .ingre_9.SelectedIndex = reader("ingrediente_9")
                            .cant_ingre_9.Text = reader("cant_ingrediente_9")
                        Catch

                        End Try

                    Else

                    End If

                    ' The bag surcharge applies only when usa_bolsa and bolsa_iniciada are both
                    ' "1". pb_es_bolsa is read without a Try in that case, so a NULL throws.
                    If My.Settings.usa_bolsa = "1" And My.Settings.bolsa_iniciada = "1" Then
                        ima_facturar_consumo = reader("pb_es_bolsa")
                        If ima_facturar_consumo = "1" Then
                            ' The string "TRUE" is converted to the Boolean True when it is
                            ' assigned.
                            .CheckBox7.Checked = "TRUE"
                            .pb_imp_vari.Text = reader("pb_imp_vari")

                            ' In Crack mode the surcharge comes from the pbtNcr column for the
                            ' ntarifa.Text tier, even when tarifa_puntual chose the prices. For
                            ' example, pc 2 with ntarifa "3" and pbt3cr 0.5 gives 2.5. Outside
                            ' Crack mode, the pb_imp_vari text just shown is added instead. The
                            ' sum is written back to pc.Text as text.
                            If My.Settings.en_Crack = "1" Or crack_grup = "1" Then
                                Select Case ntarifa.Text
                                    Case "1"
                                        pc.Text = CDbl(pc.Text) + CDbl(reader("pbt1cr"))
                                    Case "2"
                                        pc.Text = CDbl(pc.Text) + CDbl(reader("pbt2cr"))
                                    Case "3"
                                        pc.Text = CDbl(pc.Text) + CDbl(reader("pbt3cr"))
                                    Case "4"
                                        pc.Text = CDbl(pc.Text) + CDbl(reader("pbt4cr"))
                                    Case "5"
                                        pc.Text = CDbl(pc.Text) + CDbl(reader("pbt5cr"))
                                    Case "6"
                                        pc.Text = CDbl(pc.Text) + CDbl(reader("pbt6cr"))
                                    Case "7"
                                        pc.Text = CDbl(pc.Text) + CDbl(reader("pbt7cr"))
                                    Case "8"
                                        pc.Text = CDbl(pc.Text) + CDbl(reader("pbt8cr"))
                                    Case "9"
                                        pc.Text = CDbl(pc.Text) + CDbl(reader("pbt9cr"))

                                End Select
                            Else
                                ' CDbl parses with the current culture, so pc and pb_imp_vari must
                                ' use its decimal separator. Text that does not parse throws here.
                                pc.Text = CDbl(pc.Text) + CDbl(.pb_imp_vari.Text)
                            End If
                        End If
                    End If

                Loop


            End With


            ' Closing here lets the offer query and any helpers called below reopen the shared
            ' connection.
            Form1.dbCon.Close()

            If My.Settings.usa_lotes = "1" Then

                ' With lots enabled, lot comes from lote_STOCK using the first ingredient's list
                ' index. That same lot value goes to every añadir_linea call below, including the
                ' component lines.
                lot = lote_STOCK(dat_Art_temp.ingre_1.SelectedIndex)

            End If

            If dat_Art_temp.CheckBox12.Checked = True Then

                ' Runs only for veterinary articles and uses the code loaded from the row.
                cargar_tratamiento(dat_Art_temp.cod.Text)

            End If


            If My.Settings.controlar_ofertas = "1" Then

                ' Offers need their own query, so the shared connection is reset the same way as
                ' before the article query.
                If Form1.dbCon IsNot Nothing Then
                    Form1.dbCon.Close()
                End If

                Try
                    Form1.dbCon.Open()
                Catch
                    Form1.Conexion()
                End Try

                Try
                Catch ex As MySqlException
                    MsgBox(ex.Message.ToString)
                    Form1.insertar_notificacion(" Error " & ex.Message.ToString)
                    Form1.gestion_de_error(ex.Message.ToString)

                End Try

                Dim dbcmd As New MySqlCommand
                dbcmd.Connection = Form1.dbCon
                ' Today's date in yyyy-MM-dd form is placed in both bounds, so an offer matches
                ' when Fecha_desde is on or before today and fecha_hasta is on or after today.
                Dim fecha As String = Format(Now, "yyyy-MM-dd")
                dbcmd.CommandText = "SELECT * FROM OFERTAS where ((Fecha_desde <= '" & fecha & "') and (fecha_hasta >= '" & fecha & "')) and id_art = @id;"
                dbcmd.Parameters.AddWithValue("@id", id)
                dbcmd.CommandType = CommandType.Text
                Dim reader As IDataReader = dbcmd.ExecuteReader()
                ' Only the first matching offer is used, because of Exit Do. It replaces ps and pc
                ' after the tier and bag values were set, so any bag surcharge added to pc is
                ' overwritten. It also marks the description with a "(*)" prefix.
                Do While reader.Read()
                    ps.Text = reader("precio_oferta")
                    pc.Text = reader("precio_oferta_C")
                    With dat_Art_temp
                        .desc.Text = "(*)" & .desc.Text
                    End With
                    Exit Do
                Loop
                Form1.dbCon.Close()

            End If


            ' These three checks normalise unfinished keypad input: empty becomes "1", a bare "0,"
            ' becomes "1", and a lone "-" becomes "-1". Any other text is used as typed in the
            ' multiplications below.
            If Cantidad.Text = "" Then
                Cantidad.Text = "1"
            End If
            If Cantidad.Text = "0," Then
                Cantidad.Text = "1"
            End If
            If Cantidad.Text = "-" Then
                Cantidad.Text = "-1"
            End If
            ' For an invitation, pc is set to 0, so the line amount computed from it is 0.
            If en_invitacion.Text = "1" Then
                pc.Text = "0"
            End If
            ' Combinable, shot and glass articles are finished inside the modal ventcomb dialog.
            ' No line is added here, and the reset at the end runs after the dialog closes.
            If dat_Art_temp.CheckBox2.Checked = True Or dat_Art_temp.CheckBox3.Checked = True Or dat_Art_temp.CheckBox4.Checked = True Then
                If dat_Art_temp.CheckBox3.Checked Then
                    ventcomb.art30.Enabled = True
                    ventcomb.art30.Visible = True
                End If
                If dat_Art_temp.CheckBox4.Checked Then
                    ventcomb.art31.Enabled = True
                    ventcomb.art31.Visible = True
                End If
                ventcomb.actualizar_ventcomb()
                ventcomb.ShowDialog()

            Else
                If talla_color = "1" Then

                    ' Size/colour articles get their grid loaded for this id and are completed in
                    ' the modal TPV_talla_color dialog instead of a direct line.
                    TPV_talla_color.cod.Text = id
                    Form1.showgrid_talla_TPV_art(id)
                    TPV_talla_color.ShowDialog()

                Else
                    Dim ncant As String

                    If My.Settings.controlar_stock = "1" Then

                        Try
                            ' Only a selected ingredient with index above 0 is deducted. An empty
                            ' quantity is first set to "1", so each sold unit uses one unit of the
                            ' ingredient. For example, cant_ingre "2" with Cantidad "3" sends 6 to
                            ' añadir_scan. A negative Cantidad sends a negative amount.
                            If dat_Art_temp.ingre_1.SelectedIndex > 0 Then

                                If dat_Art_temp.cant_ingre.Text = "" Then
                                    dat_Art_temp.cant_ingre.Text = "1"
                                End If

                                ' The multiplication converts both texts implicitly. A conversion
                                ' failure is caught, and only this slot is skipped.
                                ncant = dat_Art_temp.cant_ingre.Text * Cantidad.Text
                                añadir_scan(dat_Art_temp.ingre_1.SelectedIndex, ncant)
                            Else
                            End If
                        Catch ex As Exception

                        End Try
                        Try
                            If dat_Art_temp.ingre_2.SelectedIndex > 0 Then
                                If dat_Art_temp.cant_ingre_2.Text = "" Then
                                    dat_Art_temp.cant_ingre_2.Text = "1"
                                End If

                                ncant = dat_Art_temp.cant_ingre_2.Text * Cantidad.Text
                                añadir_scan(dat_Art_temp.ingre_2.SelectedIndex, ncant)
                            Else
                            End If
                        Catch ex As Exception

                        End Try
                        Try
                            If dat_Art_temp.ingre_3.SelectedIndex > 0 Then
                                If dat_Art_temp.cant_ingre_3.Text = "" Then
                                    dat_Art_temp.cant_ingre_3.Text = "1"
                                End If
                                ncant = dat_Art_temp.cant_ingre_3.Text * Cantidad.Text
                                añadir_scan(dat_Art_temp.ingre_3.SelectedIndex, ncant)
                            Else
                            End If
                        Catch ex As Exception

                        End Try
                        Try
                            If dat_Art_temp.ingre_4.SelectedIndex > 0 Then
                                If dat_Art_temp.cant_ingre_4.Text = "" Then
                                    dat_Art_temp.cant_ingre_4.Text = "1"
                                End If
                                ncant = dat_Art_temp.cant_ingre_4.Text * Cantidad.Text
                                añadir_scan(dat_Art_temp.ingre_4.SelectedIndex, ncant)
                            Else
                            End If
                        Catch ex As Exception

                        End Try
                        Try
                            If dat_Art_temp.ingre_5.SelectedIndex > 0 Then
                                If dat_Art_temp.cant_ingre_5.Text = "" Then
                                    dat_Art_temp.cant_ingre_5.Text = "1"
                                End If
                                ncant = dat_Art_temp.cant_ingre_5.Text * Cantidad.Text
                                añadir_scan(dat_Art_temp.ingre_5.SelectedIndex, ncant)
                            Else
                            End If
                        Catch ex As Exception

                        End Try
                        Try
                            If dat_Art_temp.ingre_6.SelectedIndex > 0 Then
                                If dat_Art_temp.cant_ingre_6.Text = "" Then
                                    dat_Art_temp.cant_ingre_6.Text = "1"
                                End If

                                ncant = dat_Art_temp.cant_ingre_6.Text * Cantidad.Text
                                añadir_scan(dat_Art_temp.ingre_6.SelectedIndex, ncant)
                            Else
                            End If
                        Catch ex As Exception

                        End Try
                        Try
                            If dat_Art_temp.ingre_7.SelectedIndex > 0 Then
                                If dat_Art_temp.cant_ingre_7.Text = "" Then
                                    dat_Art_temp.cant_ingre_7.Text = "1"
                                End If
                                ncant = dat_Art_temp.cant_ingre_7.Text * Cantidad.Text
                                añadir_scan(dat_Art_temp.ingre_7.SelectedIndex, ncant)
                            Else
                            End If
                        Catch ex As Exception

                        End Try
                        Try
                            If dat_Art_temp.ingre_8.SelectedIndex > 0 Then
                                If dat_Art_temp.cant_ingre_8.Text = "" Then
                                    dat_Art_temp.cant_ingre_8.Text = "1"
                                End If
                                ncant = dat_Art_temp.cant_ingre_8.Text * Cantidad.Text
                                añadir_scan(dat_Art_temp.ingre_8.SelectedIndex, ncant)
                            Else
                            End If
                        Catch ex As Exception

                        End Try
                        Try
                            If dat_Art_temp.ingre_9.SelectedIndex > 0 Then
                                If dat_Art_temp.cant_ingre_9.Text = "" Then
                                    dat_Art_temp.cant_ingre_9.Text = "1"
                                End If
                                ncant = dat_Art_temp.cant_ingre_9.Text * Cantidad.Text
                                añadir_scan(dat_Art_temp.ingre_9.SelectedIndex, ncant)
                            Else
                            End If
                        Catch ex As Exception

                        End Try
                    End If

                    ' tot_uni is the quantity times pc before discount, for example 3 × 1.5 = 4.5,
                    ' then passed to Form1.poner_ceros_importes.
                    Dim tot_uni As String = Cantidad.Text * pc.Text
                    tot_uni = Form1.poner_ceros_importes(tot_uni)

                    'Aplicar dto si tiene
                    Select Case tipo
                        Case "TPV"
                            ' imp_sdto keeps the undiscounted amount, and tot_uni becomes the
                            ' discounted one. For example, 10 with d_temp 15 becomes 10 - 1.5 =
                            ' 8.5, rounded to two decimals and formatted again. A discount of
                            ' exactly "0" skips the calculation.
                            If d_temp.Text <> "0" Then
                                imp_sdto.Text = tot_uni
                                tot_uni = tot_uni - ((tot_uni * d_temp.Text) / 100)
                                tot_uni = Math.Round(CDbl(tot_uni), 2)
                                tot_uni = Form1.poner_ceros_importes(tot_uni)
                            Else
                                imp_sdto.Text = tot_uni
                            End If
                        Case "factura"
                            ' The invoice path follows the same formula but takes the percentage
                            ' from the invoice line form, while añadir_linea still receives
                            ' d_temp.Text as the discount.
                            If Linea_factura_a_cliente.descuento_linea.Text <> "0" Then
                                imp_sdto.Text = tot_uni
                                tot_uni = tot_uni - ((tot_uni * Linea_factura_a_cliente.descuento_linea.Text) / 100)
                                tot_uni = Math.Round(CDbl(tot_uni), 2)
                                tot_uni = Form1.poner_ceros_importes(tot_uni)
                            Else
                                imp_sdto.Text = tot_uni
                            End If
                    End Select
                    If dat_Art_temp.tari_minutos.Checked = True Then
                        Dim ahora As Date = Now
                        Dim aw As String
                        ' Minutes and hours are padded to two digits. At 9:05 the description
                        ' becomes "[09:05] " followed by the original text.
                        aw = ahora.Minute
                        If Len(aw) = 1 Then
                            aw = "0" & aw
                        End If
                        Dim awa As String
                        awa = ahora.Hour
                        If Len(awa) = 1 Then
                            awa = "0" & awa
                        End If

                        dat_Art_temp.desc.Text = "[" & awa & ":" & aw & "] " & dat_Art_temp.desc.Text
                    End If
                    ' Both tag IDs start at "0" for every line. When the article has tags, the tag
                    ' grid is loaded and the modal dialog runs, and whatever it leaves in these
                    ' fields goes to añadir_linea.
                    TAG_numero_de_serie.id_tag.Text = "0"
                    TAG_numero_de_serie.id_tag_m.Text = "0"

                    If My.Settings.controlar_tags = "1" Then
                        If Form1.ex_tag_en_art(dat_Art_temp.cod.Text) > 0 Then
                            Form1.showgridbus_TPV_tag()
                            TAG_numero_de_serie.ShowDialog()
                        End If
                    End If

                    ' The quantity is captured once so every lot component is scaled by the main
                    ' line's quantity.
                    Dim can_lin As String = Cantidad.Text


                    ' The description is the Marca text followed by the article description. The
                    ' MR value is multiplied by the quantity, so MR "2" with Cantidad "3" passes
                    ' 6.
                    añadir_linea(dat_Art_temp.cod.Text, Marca.Text & dat_Art_temp.desc.Text, Cantidad.Text, tot_uni, grupo.Text, dat_Art_temp.iva.SelectedIndex, c, d_temp.Text, imp_sdto.Text, TAG_numero_de_serie.id_tag.Text, TAG_numero_de_serie.id_tag_m.Text, dat_Art_temp.MR.Text * Cantidad.Text, dat_Art_temp.DR.SelectedIndex, lot)

                    If dat_Art_temp.lote.Checked = True Then
                        ' Each DataGrid4 row supplies a component ID in cell 1, a description in
                        ' cell 2 and a per-unit quantity in cell 3. cargar_Datos_ing_Art is called
                        ' first for that component, and mr_Art_lot, dr_Art_lot, id_ing and
                        ' cant_ing are read right after it.
                        Dim lot_len As Integer = dat_Art_temp.DataGrid4.Rows.Count
                        For x As Integer = 0 To lot_len - 1
                            cargar_Datos_ing_Art(dat_Art_temp.DataGrid4.Rows(x).Cells(1).Value)
                            ' For example, a cell 3 value of 2 with can_lin "3" adds a component
                            ' line of 6 at amount "0,00", prefixed with "(L) ".
                            Dim can_art_lot As String = CDbl(dat_Art_temp.DataGrid4.Rows(x).Cells(3).Value) * can_lin
                            añadir_linea(dat_Art_temp.DataGrid4.Rows(x).Cells(1).Value, "(L) " & dat_Art_temp.DataGrid4.Rows(x).Cells(2).Value, can_art_lot, "0,00", grupo.Text, dat_Art_temp.iva.SelectedIndex, c, d_temp.Text, imp_sdto.Text, TAG_numero_de_serie.id_tag.Text, TAG_numero_de_serie.id_tag_m.Text, mr_Art_lot * can_art_lot, dr_Art_lot, lot)

                            If My.Settings.controlar_stock = "1" Then
                                Try
                                    If dat_Art_temp.cant_ingre.Text = "" Then
                                        dat_Art_temp.cant_ingre.Text = "1"
                                    End If
                                    ' The component's stock deduction is the row quantity times
                                    ' the line quantity times cant_ing, so 2 × 3 × 0.5 sends 3 to
                                    ' añadir_scan for id_ing.
                                    ncant = CDbl(dat_Art_temp.DataGrid4.Rows(x).Cells(3).Value) * can_lin * cant_ing
                                    añadir_scan(id_ing, ncant)
                                Catch ex As Exception

                                End Try
                            End If

                        Next
                    End If
                End If

            End If
            ' This runs on every path with a non-empty id that does not throw, including after the
            ' two dialogs. It clears the quantity, discount, invitation and brand for the next
            ' article and restores Button5's colour.
            Cantidad.Text = ""
            d_temp.Text = "0"
            en_invitacion.Text = "0"
            Marca.Text = ""
            Button5.ForeColor = Color.Black
        End If
    End Sub


End Class
