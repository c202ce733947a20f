' Imports the rows already loaded into DataGridView1 into the MySQL table ARTICULOS, with one
' parameterized INSERT per grid row. For each target field, a text box holds the zero-based grid
' column to read. When that text is not a number, points past the row's cells, or the read throws
' for any other reason, the field gets a fixed default instead. When CheckBox3 is checked, the
' table is first emptied through Form1.dbCon2, while the inserts go through Form1.dbCon, which is
' closed and reopened for every row. Rows with an empty description are skipped, failed rows are
' listed in ListBox1 and sent to Form1.insertar_notificacion, and the loop carries on, ending with
' a message box and a call to Form1.llenarARTICULOS_nuevo.
Imports MySql.Data.MySqlClient

Partial Public Class importar_art_desde_excel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs synchronously on the UI thread from start to finish. Each grid row goes through the
    ''' same cycle of reading its fields, opening the connection, inserting and closing, so a
    ''' failure in one row is caught inside the loop and does not stop the rows after it.
    ''' </summary>
    Sub Guardaralta_importada()
        ' Holds the zero-based grid column index for whichever field is being read. Every read
        ' sets it again before using it, so a value left over from an earlier field never decides
        ' which cell is read.
        Dim columna As Integer
        Dim cmdstr As String
        ' Every field value is kept as a String and sent to MySQL as a string parameter. No
        ' numeric parsing or validation is done in this method, so text such as "0,00" reaches the
        ' server exactly as read.
        Dim codx, imprimir_cocina, proveedor, ps_compra, pc_compra, ref_compra, beneficio, descripcion_alta, mostrar_carta_virtual, fabricante, unid_med, unidades_med, codigo_barras, codigo, descripcion As String
        ' The ten pag/posicion/familia triples feed the pagina, posicion and familia columns, from
        ' the first set through to pagina10, posicion10 and familia10, in the INSERT below.
        Dim posicion, posicion2, posicion3, posicion4, posicion5, pag, pag2, pag3, pag4, pag5, familia, familia2, familia3, familia4, familia5 As String
        Dim posicion6, posicion7, posicion8, posicion9, posicion10, pag6, pag7, pag8, pag9, pag10, familia6, familia7, familia8, familia9, familia10 As String
        ' Nine ps and nine pc values feed the ps1 to ps9 and pc1 to pc9 columns. Their default is
        ' the comma-decimal text "0,00".
        Dim ps1, ps2, ps3, ps4, ps5, ps6, ps7, ps8, ps9, pc1, pc2, pc3, pc4, pc5, pc6, pc7, pc8, pc9 As String
        ' Seventeen ingpos values, paired by position with the seventeen ingcant values on the
        ' next line, feed ingpos1 to ingpos17 and ingcant1 to ingcant17.
        Dim ingpos1, ingpos2, ingpos3, ingpos4, ingpos5, ingpos6, ingpos7, ingpos8, ingpos9, ingpos10, ingpos11, ingpos12, ingpos13, ingpos14, ingpos15, ingpos16, ingpos17 As String
        Dim ingcant1, ingcant2, ingcant3, ingcant4, ingcant5, ingcant6, ingcant7, ingcant8, ingcant9, ingcant10, ingcant11, ingcant12, ingcant13, ingcant14, ingcant15, ingcant16, ingcant17 As String
        Dim combinable As String
        ' The tps and tpc groups feed tps1 to tps9 and tpc1 to tpc9. When their column cannot be
        ' read they fall back to an empty string, not to "0,00" as the ps and pc groups do.
        Dim tps1, tps2, tps3, tps4, tps5, tps6, tps7, tps8, tps9, tpc1, tpc2, tpc3, tpc4, tpc5, tpc6, tpc7, tpc8, tpc9 As String
        Dim valor_chupito As String
        ' The cps and cpc groups feed cps1 to cps9 and cpc1 to cpc9, again with an empty-string
        ' fallback.
        Dim cps1, cps2, cps3, cps4, cps5, cps6, cps7, cps8, cps9, cpc1, cpc2, cpc3, cpc4, cpc5, cpc6, cpc7, cpc8, cpc9 As String
        Dim valor_copa As String

        ' Nine ingredient and quantity pairs. The first pair goes to the columns ingrediente and
        ' cant_ingrediente, which have no suffix, and pairs 2 to 9 go to
        ' ingrediente_2/cant_ingrediente_2 through ingrediente_9/cant_ingrediente_9.
        Dim ingrediente_1 As String
        Dim cant_ingrediente_1 As String
        Dim ingrediente_2 As String
        Dim cant_ingrediente_2 As String
        Dim ingrediente_3 As String
        Dim cant_ingrediente_3 As String
        Dim ingrediente_4 As String
        Dim cant_ingrediente_4 As String
        Dim ingrediente_5 As String
        Dim cant_ingrediente_5 As String
        Dim ingrediente_6 As String
        Dim cant_ingrediente_6 As String
        Dim ingrediente_7 As String
        Dim cant_ingrediente_7 As String
        Dim ingrediente_8 As String
        Dim cant_ingrediente_8 As String
        Dim ingrediente_9 As String
        Dim cant_ingrediente_9 As String
        ' Sent to the iva column. It becomes "1" when its column cannot be read.
        Dim iva As String

        ' The range 0 to RowCount - 1 matches the values filar takes in the loop, so the bar
        ' reaches its maximum on the last row. For example, with 5 rows the maximum is 4 and row
        ' index 4 fills it.
        pb.Maximum = DataGridView1.RowCount - 1
        pb.Minimum = 0
        ' BARRA is shown for the duration of the import and hidden again after the completion
        ' message.
        Me.BARRA.Visible = True
        ' When CheckBox3 is checked, the whole ARTICULOS table is emptied once, before any row is
        ' read, so afterwards it holds only what this import inserts. In MySQL, TRUNCATE commits
        ' implicitly and cannot be rolled back. This step sits outside the per-row Try, so an
        ' exception here leaves the method before the loop starts.
        If CheckBox3.Checked Then

            If Form1.dbCon2 IsNot Nothing Then

                ' Closing first means Open always starts from a closed connection. An ADO.NET
                ' connection throws if Open is called while it is already open.
                Form1.dbCon2.Close()
            End If
            ' The truncate uses Form1.dbCon2, while every insert below uses Form1.dbCon, so the
            ' two steps run on separate connections.
            Form1.dbCon2.Open()
            cmdstr = "Truncate Table ARTICULOS"
            Dim dcmd As New MySqlCommand
            dcmd.CommandText = cmdstr
            dcmd.CommandType = CommandType.Text
            dcmd.Connection = Form1.dbCon2
            ' ExecuteNonQuery runs the TRUNCATE statement directly. Its return value is not used.
            dcmd.ExecuteNonQuery()
        End If

        ' filar is the zero-based index of the grid row. It is also the row number shown in the
        ' error messages, so the first grid row is reported as 0.
        For filar As Integer = 0 To DataGridView1.RowCount - 1 'cuenta las filas del Excel a Partir de la primera para Importar
            ' This outer Try catches anything that escapes the per-field and per-insert handlers,
            ' such as a failed Open, and logs it against the current row before moving on to the
            ' next one.
            Try
                ' Assigning filar is valid because it stays inside the 0 to Maximum range set
                ' before the loop.
                pb.Value = filar
                ' Shows the zero-based row index, so the last row displays RowCount - 1.
                Tabla.Text = filar
                ' The / operator divides as Double, so there is no integer truncation. Example:
                ' with 5 rows the divisor is 4, row 2 shows 50 and row 4 shows 100. With a single
                ' row the divisor is 0, and 0 / 0 gives NaN rather than an exception.
                porctabla.Text = Math.Round((filar / (DataGridView1.RowCount - 1)) * 100, 2)

                ' The loop runs on the UI thread, so DoEvents is what lets pending window messages
                ' run and the labels and progress bar repaint during a long import. Refresh then
                ' repaints the form immediately.
                System.Windows.Forms.Application.DoEvents()
                Me.Refresh()

                ' Sets starting values for this row. Every field is then read again by its own Try
                ' below, and when a column cannot be read the catch default is what finally
                ' applies. Those defaults do not always match these resets: proveedor ends as "0"
                ' rather than "000000", beneficio as "0", and the tps, tpc, cps and cpc values as
                ' empty strings.
                codigo = ""
                descripcion = ""
                ps1 = "0,00"
                ps2 = "0,00"
                ps3 = "0,00"
                ps4 = "0,00"
                ps5 = "0,00"
                ps6 = "0,00"
                ps7 = "0,00"
                ps8 = "0,00"
                ps9 = "0,00"
                pc1 = "0,00"
                pc2 = "0,00"
                pc3 = "0,00"
                pc4 = "0,00"
                pc5 = "0,00"
                pc6 = "0,00"
                pc7 = "0,00"
                pc8 = "0,00"
                pc9 = "0,00"

                ps_compra = "0,00"
                pc_compra = "0,00"
                beneficio = "0,00"
                ref_compra = ""
                proveedor = "000000"

                tps1 = "0,00"
                tps2 = "0,00"
                tps3 = "0,00"
                tps4 = "0,00"
                tps5 = "0,00"
                tps6 = "0,00"
                tps7 = "0,00"
                tps8 = "0,00"
                tps9 = "0,00"
                tpc1 = "0,00"
                tpc2 = "0,00"
                tpc3 = "0,00"
                tpc4 = "0,00"
                tpc5 = "0,00"
                tpc6 = "0,00"
                tpc7 = "0,00"
                tpc8 = "0,00"
                tpc9 = "0,00"

                cps1 = "0,00"
                cps2 = "0,00"
                cps3 = "0,00"
                cps4 = "0,00"
                cps5 = "0,00"
                cps6 = "0,00"
                cps7 = "0,00"
                cps8 = "0,00"
                cps9 = "0,00"
                cpc1 = "0,00"
                cpc2 = "0,00"
                cpc3 = "0,00"
                cpc4 = "0,00"
                cpc5 = "0,00"
                cpc6 = "0,00"
                cpc7 = "0,00"
                cpc8 = "0,00"
                cpc9 = "0,00"

                posicion = ""
                pag = ""
                posicion2 = ""
                pag2 = ""
                posicion3 = ""
                pag3 = ""
                posicion4 = ""
                pag4 = ""
                posicion5 = ""
                pag5 = ""
                posicion6 = ""
                pag6 = ""
                posicion7 = ""
                pag7 = ""
                posicion8 = ""
                pag8 = ""
                posicion9 = ""
                pag9 = ""
                posicion10 = ""
                pag10 = ""
                unid_med = "1"
                fabricante = ""
                familia = "0"
                familia2 = "0"
                familia3 = "0"
                familia4 = "0"
                familia5 = "0"
                familia6 = "0"
                familia7 = "0"
                familia8 = "0"
                familia9 = "0"
                familia10 = "0"
                codigo_barras = ""
                descripcion_alta = ""
                ' Label1 is set to "---" at the start of every row.
                Label1.Text = "---"

                ingrediente_1 = "0"
                cant_ingrediente_1 = "1"
                ingrediente_2 = "0"
                cant_ingrediente_2 = "1"
                ingrediente_3 = "0"
                cant_ingrediente_3 = "1"
                ingrediente_4 = "0"
                cant_ingrediente_4 = "1"
                ingrediente_5 = "0"
                cant_ingrediente_5 = "1"
                ingrediente_6 = "0"
                cant_ingrediente_6 = "1"
                ingrediente_7 = "0"
                cant_ingrediente_7 = "1"
                ingrediente_8 = "0"
                cant_ingrediente_8 = "1"
                ingrediente_9 = "0"
                cant_ingrediente_9 = "1"

                ' Only when CheckBox2 is unchecked is codx read, from the column given in I_ID0.
                ' It goes into the id column. When CheckBox2 is checked, codx is empty and the id
                ' column is left out of the INSERT altogether.
                If CheckBox2.Checked = False Then
                    Try
                        ' Int converts the text box text to a number and rounds it down. For
                        ' example, "4" selects the fifth grid column. Empty or non-numeric text
                        ' throws and lands in the Catch, as does an index past the row's last
                        ' cell.
                        columna = Int(I_ID0.Text)
                        ' The cell's Object value is converted implicitly to String. A cell whose
                        ' Value is Nothing does not throw here; it gives Nothing, which the
                        ' parameter loop later turns into an empty string.
                        codx = DataGridView1.Rows(filar).Cells(columna).Value
                    Catch ex As Exception
                        codx = ""
                    End Try
                Else
                    codx = ""
                End If

                ' codigo comes from the column given in I_ID1. It is blank when that column cannot
                ' be read.
                Try
                    columna = Int(I_ID1.Text)
                    codigo = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    codigo = ""
                End Try
                ' descripcion comes from I_ID2. Beyond being stored, it decides whether the row is
                ' inserted at all, and it is the text shown next to the row number in error
                ' messages.
                Try
                    columna = Int(I_ID2.Text)
                    descripcion = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    descripcion = ""
                End Try
                ' The ten pagina/posicion/familia triples are read from consecutive text boxes,
                ' from I_ID3 to I_ID5 for the first triple up to I_ID30 to I_ID32 for the tenth. A
                ' missing page or position becomes an empty string, and a missing familia becomes
                ' "0".
                Try
                    columna = Int(I_ID3.Text)
                    pag = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    pag = ""
                End Try
                Try
                    columna = Int(I_ID4.Text)
                    ' columna is already an Integer, so Int returns it unchanged and the cell read
                    ' is the same as in the other blocks.
                    posicion = DataGridView1.Rows(filar).Cells(Int(columna)).Value
                Catch ex As Exception
                    posicion = ""
                End Try
                Try
                    columna = Int(I_ID5.Text)
                    familia = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    familia = "0"
                End Try
                Try
                    columna = Int(I_ID6.Text)
                    pag2 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    pag2 = ""
                End Try
                Try
                    columna = Int(I_ID7.Text)
                    posicion2 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    posicion2 = ""
                End Try
                Try
                    columna = Int(I_ID8.Text)
                    familia2 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    familia2 = "0"
                End Try
                Try
                    columna = Int(I_ID9.Text)
                    pag3 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    pag3 = ""
                End Try
                Try
                    columna = Int(I_ID10.Text)
                    posicion3 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    posicion3 = ""
                End Try
                Try
                    columna = Int(I_ID11.Text)
                    familia3 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    familia3 = "0"
                End Try
                Try
                    columna = Int(I_ID12.Text)
                    pag4 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    pag4 = ""
                End Try
                Try
                    columna = Int(I_ID13.Text)
                    posicion4 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    posicion4 = ""
                End Try
                Try
                    columna = Int(I_ID14.Text)
                    familia4 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    familia4 = "0"
                End Try
                Try
                    columna = Int(I_ID15.Text)
                    pag5 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    pag5 = ""
                End Try
                Try
                    columna = Int(I_ID16.Text)
                    posicion5 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    posicion5 = ""
                End Try
                Try
                    columna = Int(I_ID17.Text)
                    familia5 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    familia5 = "0"
                End Try
                Try
                    columna = Int(I_ID18.Text)
                    pag6 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    pag6 = ""
                End Try
                Try
                    columna = Int(I_ID19.Text)
                    posicion6 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    posicion6 = ""
                End Try
                Try
                    columna = Int(I_ID20.Text)
                    familia6 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    familia6 = "0"
                End Try
                Try
                    columna = Int(I_ID21.Text)
                    pag7 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    pag7 = ""
                End Try
                Try
                    columna = Int(I_ID22.Text)
                    posicion7 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    posicion7 = ""
                End Try
                Try
                    columna = Int(I_ID23.Text)
                    familia7 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    familia7 = "0"
                End Try
                Try
                    columna = Int(I_ID24.Text)
                    pag8 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    pag8 = ""
                End Try
                Try
                    columna = Int(I_ID25.Text)
                    posicion8 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    posicion8 = ""
                End Try
                Try
                    columna = Int(I_ID26.Text)
                    familia8 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    familia8 = "0"
                End Try
                Try
                    columna = Int(I_ID27.Text)
                    pag9 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    pag9 = ""
                End Try
                Try
                    columna = Int(I_ID28.Text)
                    posicion9 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    posicion9 = ""
                End Try
                Try
                    columna = Int(I_ID29.Text)
                    familia9 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    familia9 = "0"
                End Try
                Try
                    columna = Int(I_ID30.Text)
                    pag10 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    pag10 = ""
                End Try
                Try
                    columna = Int(I_ID31.Text)
                    posicion10 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    posicion10 = ""
                End Try
                Try
                    columna = Int(I_ID32.Text)
                    familia10 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    familia10 = "0"
                End Try
                ' The barcode comes from I_ID33 and is an empty string when that column cannot be
                ' read.
                Try
                    columna = Int(I_ID33.Text)
                    codigo_barras = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    codigo_barras = ""
                End Try
                ' ps1 to ps9 come from I_ID34 to I_ID42, in order. Each falls back to "0,00" on
                ' its own, so one unreadable column does not affect the others.
                Try
                    columna = Int(I_ID34.Text)
                    ps1 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ps1 = "0,00"
                End Try
                Try
                    columna = Int(I_ID35.Text)
                    ps2 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ps2 = "0,00"
                End Try
                Try
                    columna = Int(I_ID36.Text)
                    ps3 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ps3 = "0,00"
                End Try
                Try
                    columna = Int(I_ID37.Text)
                    ps4 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ps4 = "0,00"
                End Try
                Try
                    columna = Int(I_ID38.Text)
                    ps5 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ps5 = "0,00"
                End Try
                Try
                    columna = Int(I_ID39.Text)
                    ps6 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ps6 = "0,00"
                End Try
                Try
                    columna = Int(I_ID40.Text)
                    ps7 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ps7 = "0,00"
                End Try
                Try
                    columna = Int(I_ID41.Text)
                    ps8 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ps8 = "0,00"
                End Try
                Try
                    columna = Int(I_ID42.Text)
                    ps9 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ps9 = "0,00"
                End Try
                ' pc1 to pc9 come from I_ID43 to I_ID51, also falling back to "0,00".
                Try
                    columna = Int(I_ID43.Text)
                    pc1 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    pc1 = "0,00"
                End Try
                Try
                    columna = Int(I_ID44.Text)
                    pc2 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    pc2 = "0,00"
                End Try
                Try
                    columna = Int(I_ID45.Text)
                    pc3 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    pc3 = "0,00"
                End Try
                Try
                    columna = Int(I_ID46.Text)
                    pc4 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    pc4 = "0,00"
                End Try
                Try
                    columna = Int(I_ID47.Text)
                    pc5 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    pc5 = "0,00"
                End Try
                Try
                    columna = Int(I_ID48.Text)
                    pc6 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    pc6 = "0,00"
                End Try
                Try
                    columna = Int(I_ID49.Text)
                    pc7 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    pc7 = "0,00"
                End Try
                Try
                    columna = Int(I_ID50.Text)
                    pc8 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    pc8 = "0,00"
                End Try
                Try
                    columna = Int(I_ID51.Text)
                    pc9 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    pc9 = "0,00"
                End Try
                ' ingpos1 to ingpos17 come from I_ID52 to I_ID68. They are not reset at the top of
                ' the row, so the "0" in each Catch is their only default.
                Try
                    columna = Int(I_ID52.Text)
                    ingpos1 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingpos1 = "0"
                End Try
                Try
                    columna = Int(I_ID53.Text)
                    ingpos2 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingpos2 = "0"
                End Try
                Try
                    columna = Int(I_ID54.Text)
                    ingpos3 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingpos3 = "0"
                End Try
                Try
                    columna = Int(I_ID55.Text)
                    ingpos4 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingpos4 = "0"
                End Try
                Try
                    columna = Int(I_ID56.Text)
                    ingpos5 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingpos5 = "0"
                End Try
                Try
                    columna = Int(I_ID57.Text)
                    ingpos6 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingpos6 = "0"
                End Try
                Try
                    columna = Int(I_ID58.Text)
                    ingpos7 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingpos7 = "0"
                End Try
                Try
                    columna = Int(I_ID59.Text)
                    ingpos8 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingpos8 = "0"
                End Try
                Try
                    columna = Int(I_ID60.Text)
                    ingpos9 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingpos9 = "0"
                End Try
                Try
                    columna = Int(I_ID61.Text)
                    ingpos10 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingpos10 = "0"
                End Try
                Try
                    columna = Int(I_ID62.Text)
                    ingpos11 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingpos11 = "0"
                End Try
                Try
                    columna = Int(I_ID63.Text)
                    ingpos12 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingpos12 = "0"
                End Try
                Try
                    columna = Int(I_ID64.Text)
                    ingpos13 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingpos13 = "0"
                End Try
                Try
                    columna = Int(I_ID65.Text)
                    ingpos14 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingpos14 = "0"
                End Try
                Try
                    columna = Int(I_ID66.Text)
                    ingpos15 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingpos15 = "0"
                End Try
                Try
                    columna = Int(I_ID67.Text)
                    ingpos16 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingpos16 = "0"
                End Try
                Try
                    columna = Int(I_ID68.Text)
                    ingpos17 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingpos17 = "0"
                End Try
                ' ingcant1 to ingcant17 come from I_ID69 to I_ID85 and default to "1". Like
                ' ingpos, they have no reset at the top of the row.
                Try
                    columna = Int(I_ID69.Text)
                    ingcant1 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingcant1 = "1"
                End Try
                Try
                    columna = Int(I_ID70.Text)
                    ingcant2 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingcant2 = "1"
                End Try
                Try
                    columna = Int(I_ID71.Text)
                    ingcant3 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingcant3 = "1"
                End Try
                Try
                    columna = Int(I_ID72.Text)
                    ingcant4 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingcant4 = "1"
                End Try
                Try
                    columna = Int(I_ID73.Text)
                    ingcant5 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingcant5 = "1"
                End Try
                Try
                    columna = Int(I_ID74.Text)
                    ingcant6 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingcant6 = "1"
                End Try
                Try
                    columna = Int(I_ID75.Text)
                    ingcant7 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingcant7 = "1"
                End Try
                Try
                    columna = Int(I_ID76.Text)
                    ingcant8 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingcant8 = "1"
                End Try
                Try
                    columna = Int(I_ID77.Text)
                    ingcant9 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingcant9 = "1"
                End Try
                Try
                    columna = Int(I_ID78.Text)
                    ingcant10 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingcant10 = "1"
                End Try
                Try
                    columna = Int(I_ID79.Text)
                    ingcant11 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingcant11 = "1"
                End Try
                Try
                    columna = Int(I_ID80.Text)
                    ingcant12 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingcant12 = "1"
                End Try
                Try
                    columna = Int(I_ID81.Text)
                    ingcant13 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingcant13 = "1"
                End Try
                Try
                    columna = Int(I_ID82.Text)
                    ingcant14 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingcant14 = "1"
                End Try
                Try
                    columna = Int(I_ID83.Text)
                    ingcant15 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingcant15 = "1"
                End Try
                Try
                    columna = Int(I_ID84.Text)
                    ingcant16 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingcant16 = "1"
                End Try
                Try
                    columna = Int(I_ID85.Text)
                    ingcant17 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingcant17 = "1"
                End Try
                ' combinable comes from I_ID86 and defaults to an empty string.
                Try
                    columna = Int(I_ID86.Text)
                    combinable = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    combinable = ""
                End Try
                ' tps1 to tps9 come from I_ID87 to I_ID95. Their catch default is an empty string,
                ' which replaces the "0,00" they were reset to at the top of the row.
                Try
                    columna = Int(I_ID87.Text)
                    tps1 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    tps1 = ""
                End Try
                Try
                    columna = Int(I_ID88.Text)
                    tps2 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    tps2 = ""
                End Try
                Try
                    columna = Int(I_ID89.Text)
                    tps3 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    tps3 = ""
                End Try
                Try
                    columna = Int(I_ID90.Text)
                    tps4 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    tps4 = ""
                End Try
                Try
                    columna = Int(I_ID91.Text)
                    tps5 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    tps5 = ""
                End Try
                Try
                    columna = Int(I_ID92.Text)
                    tps6 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    tps6 = ""
                End Try
                Try
                    columna = Int(I_ID93.Text)
                    tps7 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    tps7 = ""
                End Try
                Try
                    columna = Int(I_ID94.Text)
                    tps8 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    tps8 = ""
                End Try
                Try
                    columna = Int(I_ID95.Text)
                    tps9 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    tps9 = ""
                End Try
                ' tpc1 to tpc9 come from I_ID96 to I_ID104, with an empty-string fallback.
                Try
                    columna = Int(I_ID96.Text)
                    tpc1 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    tpc1 = ""
                End Try
                Try
                    columna = Int(I_ID97.Text)
                    tpc2 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    tpc2 = ""
                End Try
                Try
                    columna = Int(I_ID98.Text)
                    tpc3 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    tpc3 = ""
                End Try
                Try
                    columna = Int(I_ID99.Text)
                    tpc4 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    tpc4 = ""
                End Try
                Try
                    columna = Int(I_ID100.Text)
                    tpc5 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    tpc5 = ""
                End Try
                Try
                    columna = Int(I_ID101.Text)
                    tpc6 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    tpc6 = ""
                End Try
                Try
                    columna = Int(I_ID102.Text)
                    tpc7 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    tpc7 = ""
                End Try
                Try
                    columna = Int(I_ID103.Text)
                    tpc8 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    tpc8 = ""
                End Try
                Try
                    columna = Int(I_ID104.Text)
                    tpc9 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    tpc9 = ""
                End Try
                ' valor_chupito comes from I_ID105 and is written to the chupito column.
                Try
                    columna = Int(I_ID105.Text)
                    valor_chupito = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    valor_chupito = ""
                End Try
                ' cps1 to cps9 come from I_ID106 to I_ID114 and cpc1 to cpc9 from I_ID115 to
                ' I_ID123, all with an empty-string fallback.
                Try
                    columna = Int(I_ID106.Text)
                    cps1 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cps1 = ""
                End Try
                Try
                    columna = Int(I_ID107.Text)
                    cps2 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cps2 = ""
                End Try
                Try
                    columna = Int(I_ID108.Text)
                    cps3 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cps3 = ""
                End Try
                Try
                    columna = Int(I_ID109.Text)
                    cps4 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cps4 = ""
                End Try
                Try
                    columna = Int(I_ID110.Text)
                    cps5 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cps5 = ""
                End Try
                Try
                    columna = Int(I_ID111.Text)
                    cps6 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cps6 = ""
                End Try
                Try
                    columna = Int(I_ID112.Text)
                    cps7 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cps7 = ""
                End Try
                Try
                    columna = Int(I_ID113.Text)
                    cps8 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cps8 = ""
                End Try
                Try
                    columna = Int(I_ID114.Text)
                    cps9 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cps9 = ""
                End Try
                Try
                    columna = Int(I_ID115.Text)
                    cpc1 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cpc1 = ""
                End Try
                Try
                    columna = Int(I_ID116.Text)
                    cpc2 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cpc2 = ""
                End Try
                Try
                    columna = Int(I_ID117.Text)
                    cpc3 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cpc3 = ""
                End Try
                Try
                    columna = Int(I_ID118.Text)
                    cpc4 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cpc4 = ""
                End Try
                Try
                    columna = Int(I_ID119.Text)
                    cpc5 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cpc5 = ""
                End Try
                Try
                    columna = Int(I_ID120.Text)
                    cpc6 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cpc6 = ""
                End Try
                Try
                    columna = Int(I_ID121.Text)
                    cpc7 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cpc7 = ""
                End Try
                Try
                    columna = Int(I_ID122.Text)
                    cpc8 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cpc8 = ""
                End Try
                Try
                    columna = Int(I_ID123.Text)
                    cpc9 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cpc9 = ""
                End Try
                ' valor_copa comes from I_ID124 and is written to the copa column.
                Try
                    columna = Int(I_ID124.Text)
                    valor_copa = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    valor_copa = ""
                End Try
                Try
                    ' The first ingredient falls back to "0" (none) and its quantity to an empty
                    ' string. Pairs 2 to 9 further down fall back to "0" for both the ingredient
                    ' and its quantity.
                    columna = Int(I_ID125.Text)
                    ' ingrediente_1 is written to the unsuffixed ingrediente column, and
                    ' cant_ingrediente_1 to cant_ingrediente.
                    ingrediente_1 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingrediente_1 = "0"
                End Try
                Try
                    columna = Int(I_ID126.Text)
                    cant_ingrediente_1 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cant_ingrediente_1 = ""
                End Try
                ' iva comes from I_ID127. When that column cannot be read, the value sent is "1".
                Try
                    columna = Int(I_ID127.Text)
                    iva = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    iva = "1"
                End Try
                ' fabricante comes from I_ID130 and is written to the Fabricante column. Its
                ' fallback is an empty string.
                Try
                    columna = Int(I_ID130.Text)
                    fabricante = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    fabricante = ""
                End Try
                ' unid_med (I_ID131) goes to unidad_medida and unidades_med (I_ID132) to
                ' unidades_o_medida. Both default to "1".
                Try
                    columna = Int(I_ID131.Text)
                    unid_med = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    unid_med = "1"
                End Try
                Try
                    columna = Int(I_ID132.Text)
                    unidades_med = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    unidades_med = "1"
                End Try
                ' descripcion_alta comes from I_ID135. It is stored as read, separately from the
                ' descripcion that decides whether the row is inserted.
                Try
                    columna = Int(I_ID135.Text)
                    descripcion_alta = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    descripcion_alta = ""
                End Try
                ' mostrar_carta_virtual comes from I_ID136, is written to mostrar_en_carta_virtual
                ' and defaults to "0".
                Try
                    columna = Int(I_ID136.Text)
                    mostrar_carta_virtual = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    mostrar_carta_virtual = "0"
                End Try
                ' ps_compra (I_ID137) goes to the ps_Compra column and pc_compra (I_ID138) to
                ' pc_compra. Both fall back to "0,00".
                Try
                    columna = Int(I_ID137.Text)
                    ps_compra = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ps_compra = "0,00"
                End Try
                Try
                    columna = Int(I_ID138.Text)
                    pc_compra = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    pc_compra = "0,00"
                End Try
                ' ref_compra comes from I_ID139 and is blank when it cannot be read.
                Try
                    columna = Int(I_ID139.Text)
                    ref_compra = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ref_compra = ""
                End Try
                ' proveedor comes from I_ID140. If that fails, the value sent is "0", not the
                ' "000000" it was reset to.
                Try
                    columna = Int(I_ID140.Text)
                    proveedor = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    proveedor = "0"
                End Try
                ' beneficio comes from I_ID141 and is written to beneficio_t1. Its fallback is
                ' "0".
                Try
                    columna = Int(I_ID141.Text)
                    beneficio = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    beneficio = "0"
                End Try
                ' Ingredients 2 to 9 and their quantities alternate across I_ID142 to I_ID157,
                ' with the ingredient before its quantity. Unlike ingredient 1, a missing quantity
                ' here falls back to "0".
                Try
                    columna = Int(I_ID142.Text)
                    ingrediente_2 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingrediente_2 = "0"
                End Try
                Try
                    columna = Int(I_ID143.Text)
                    cant_ingrediente_2 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cant_ingrediente_2 = "0"
                End Try
                Try
                    columna = Int(I_ID144.Text)
                    ingrediente_3 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingrediente_3 = "0"
                End Try
                Try
                    columna = Int(I_ID145.Text)
                    cant_ingrediente_3 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cant_ingrediente_3 = "0"
                End Try
                Try
                    columna = Int(I_ID146.Text)
                    ingrediente_4 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingrediente_4 = "0"
                End Try
                Try
                    columna = Int(I_ID147.Text)
                    cant_ingrediente_4 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cant_ingrediente_4 = "0"
                End Try
                Try
                    columna = Int(I_ID148.Text)
                    ingrediente_5 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingrediente_5 = "0"
                End Try
                Try
                    columna = Int(I_ID149.Text)
                    cant_ingrediente_5 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cant_ingrediente_5 = "0"
                End Try
                Try
                    columna = Int(I_ID150.Text)
                    ingrediente_6 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingrediente_6 = "0"
                End Try
                Try
                    columna = Int(I_ID151.Text)
                    cant_ingrediente_6 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cant_ingrediente_6 = "0"
                End Try
                Try
                    columna = Int(I_ID152.Text)
                    ingrediente_7 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingrediente_7 = "0"
                End Try
                Try
                    columna = Int(I_ID153.Text)
                    cant_ingrediente_7 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cant_ingrediente_7 = "0"
                End Try
                Try
                    columna = Int(I_ID154.Text)
                    ingrediente_8 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingrediente_8 = "0"
                End Try
                Try
                    columna = Int(I_ID155.Text)
                    cant_ingrediente_8 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cant_ingrediente_8 = "0"
                End Try
                Try
                    columna = Int(I_ID156.Text)
                    ingrediente_9 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    ingrediente_9 = "0"
                End Try
                Try
                    columna = Int(I_ID157.Text)
                    cant_ingrediente_9 = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    cant_ingrediente_9 = "0"
                End Try
                ' imprimir_cocina comes from I_ID158. It is the first value in the parameter list
                ' whenever the id is omitted.
                Try
                    columna = Int(I_ID158.Text)
                    imprimir_cocina = DataGridView1.Rows(filar).Cells(columna).Value
                Catch ex As Exception
                    imprimir_cocina = "0"
                End Try

                '--------- Conectando Base SQL --------

                If Form1.dbCon IsNot Nothing Then
                    ' Form1.dbCon is closed and reopened for every row. The previous row may have
                    ' left it open (a skipped row) or closed (after an insert), and closing first
                    ' lets Open succeed in both cases.
                    Form1.dbCon.Close()
                End If
                Form1.dbCon.Open()
                ' A new command is built for each row, so its Parameters collection starts empty
                ' for this row's @v0, @v1 and later names.
                Dim mysncmd As New MySqlCommand

                mysncmd.Connection = Form1.dbCon

                ' Select Case True runs the first Case whose expression is True. An empty
                ' descripcion matches the first Case, whose body is empty, so the row is skipped
                ' silently, with no insert and no error entry. In VB, a Nothing string also
                ' compares equal to "", so a cell with no value is skipped the same way.
                Select Case True
                    Case descripcion = ""
                    Case Else
                        ' valores collects the parameter values in exactly the order of the INSERT
                        ' column list. The placeholders are numbered from this list.
                        Dim valores As New List(Of String)
                        If CheckBox2.Checked Then
                            ' Used when CheckBox2 is checked: the column list has no id. filename
                            ' is filled by the literal '' that opens the VALUES list. Then come
                            ' 154 parameters, @v0 to @v153, followed by the literal for activo.
                            mysncmd.CommandText = "INSERT INTO ARTICULOS(filename,imprimir_cocina,proveedor,ps_Compra,pc_compra,ref_compra,beneficio_t1,descripcion_alta,mostrar_en_carta_virtual,Fabricante,unidad_medida,unidades_o_medida,codigo_de_barras,codigo,DESCRIPCION,pagina,posicion,familia,pagina2,posicion2,familia2,pagina3,posicion3,familia3,pagina4,posicion4,familia4,pagina5,posicion5,familia5,pagina6,posicion6,familia6,pagina7,posicion7,familia7,pagina8,posicion8,familia8,pagina9,posicion9,familia9,pagina10,posicion10,familia10,ps1,ps2,ps3,ps4,ps5,ps6,ps7,ps8,ps9,pc1,pc2,pc3,pc4,pc5,pc6,pc7,pc8,pc9,ingpos1,ingpos2,ingpos3,ingpos4,ingpos5,ingpos6,ingpos7,ingpos8,ingpos9,ingpos10,ingpos11,ingpos12,ingpos13,ingpos14,ingpos15,ingpos16,ingpos17,ingcant1,ingcant2,ingcant3,ingcant4,ingcant5,ingcant6,ingcant7,ingcant8,ingcant9,ingcant10,ingcant11,ingcant12,ingcant13,ingcant14,ingcant15,ingcant16,ingcant17,combinable,tps1,tps2,tps3,tps4,tps5,tps6,tps7,tps8,tps9,tpc1,tpc2,tpc3,tpc4,tpc5,tpc6,tpc7,tpc8,tpc9,chupito,cps1,cps2,cps3,cps4,cps5,cps6,cps7,cps8,cps9,cpc1,cpc2,cpc3,cpc4,cpc5,cpc6,cpc7,cpc8,cpc9,copa,ingrediente,cant_ingrediente,ingrediente_2,cant_ingrediente_2,ingrediente_3,cant_ingrediente_3,ingrediente_4,cant_ingrediente_4,ingrediente_5,cant_ingrediente_5,ingrediente_6,cant_ingrediente_6,ingrediente_7,cant_ingrediente_7,ingrediente_8,cant_ingrediente_8,ingrediente_9,cant_ingrediente_9,iva,activo) values( ''"
                        Else
                            ' Used when CheckBox2 is unchecked: id follows filename, so there are
                            ' 155 parameters and @v0 carries codx.
                            mysncmd.CommandText = "INSERT INTO ARTICULOS(filename,id,imprimir_cocina,proveedor,ps_Compra,pc_compra,ref_compra,beneficio_t1,descripcion_alta,mostrar_en_carta_virtual,Fabricante,unidad_medida,unidades_o_medida,codigo_de_barras,codigo,DESCRIPCION,pagina,posicion,familia,pagina2,posicion2,familia2,pagina3,posicion3,familia3,pagina4,posicion4,familia4,pagina5,posicion5,familia5,pagina6,posicion6,familia6,pagina7,posicion7,familia7,pagina8,posicion8,familia8,pagina9,posicion9,familia9,pagina10,posicion10,familia10,ps1,ps2,ps3,ps4,ps5,ps6,ps7,ps8,ps9,pc1,pc2,pc3,pc4,pc5,pc6,pc7,pc8,pc9,ingpos1,ingpos2,ingpos3,ingpos4,ingpos5,ingpos6,ingpos7,ingpos8,ingpos9,ingpos10,ingpos11,ingpos12,ingpos13,ingpos14,ingpos15,ingpos16,ingpos17,ingcant1,ingcant2,ingcant3,ingcant4,ingcant5,ingcant6,ingcant7,ingcant8,ingcant9,ingcant10,ingcant11,ingcant12,ingcant13,ingcant14,ingcant15,ingcant16,ingcant17,combinable,tps1,tps2,tps3,tps4,tps5,tps6,tps7,tps8,tps9,tpc1,tpc2,tpc3,tpc4,tpc5,tpc6,tpc7,tpc8,tpc9,chupito,cps1,cps2,cps3,cps4,cps5,cps6,cps7,cps8,cps9,cpc1,cpc2,cpc3,cpc4,cpc5,cpc6,cpc7,cpc8,cpc9,copa,ingrediente,cant_ingrediente,ingrediente_2,cant_ingrediente_2,ingrediente_3,cant_ingrediente_3,ingrediente_4,cant_ingrediente_4,ingrediente_5,cant_ingrediente_5,ingrediente_6,cant_ingrediente_6,ingrediente_7,cant_ingrediente_7,ingrediente_8,cant_ingrediente_8,ingrediente_9,cant_ingrediente_9,iva,activo) values( ''"
                            ' codx is added before everything else so that @v0 lines up with the
                            ' id column, which sits right after filename.
                            valores.Add(codx)
                        End If
                        ' The INSERT binds by position, so this array must match the column lists
                        ' on both branches one to one. For example, imprimir_cocina pairs with
                        ' imprimir_cocina and iva with iva. Adding a column means adding it at the
                        ' same position in both lists and here.
                        valores.AddRange(New String() {imprimir_cocina, proveedor, ps_compra, pc_compra, ref_compra, beneficio, descripcion_alta, mostrar_carta_virtual, fabricante, unid_med, unidades_med, codigo_barras, codigo, descripcion,
                            pag, posicion, familia, pag2, posicion2, familia2, pag3, posicion3, familia3, pag4, posicion4, familia4, pag5, posicion5, familia5,
                            pag6, posicion6, familia6, pag7, posicion7, familia7, pag8, posicion8, familia8, pag9, posicion9, familia9, pag10, posicion10, familia10,
                            ps1, ps2, ps3, ps4, ps5, ps6, ps7, ps8, ps9, pc1, pc2, pc3, pc4, pc5, pc6, pc7, pc8, pc9,
                            ingpos1, ingpos2, ingpos3, ingpos4, ingpos5, ingpos6, ingpos7, ingpos8, ingpos9, ingpos10, ingpos11, ingpos12, ingpos13, ingpos14, ingpos15, ingpos16, ingpos17,
                            ingcant1, ingcant2, ingcant3, ingcant4, ingcant5, ingcant6, ingcant7, ingcant8, ingcant9, ingcant10, ingcant11, ingcant12, ingcant13, ingcant14, ingcant15, ingcant16, ingcant17,
                            combinable,
                            tps1, tps2, tps3, tps4, tps5, tps6, tps7, tps8, tps9, tpc1, tpc2, tpc3, tpc4, tpc5, tpc6, tpc7, tpc8, tpc9,
                            valor_chupito,
                            cps1, cps2, cps3, cps4, cps5, cps6, cps7, cps8, cps9, cpc1, cpc2, cpc3, cpc4, cpc5, cpc6, cpc7, cpc8, cpc9,
                            valor_copa,
                            ingrediente_1, cant_ingrediente_1, ingrediente_2, cant_ingrediente_2, ingrediente_3, cant_ingrediente_3, ingrediente_4, cant_ingrediente_4, ingrediente_5, cant_ingrediente_5,
                            ingrediente_6, cant_ingrediente_6, ingrediente_7, cant_ingrediente_7, ingrediente_8, cant_ingrediente_8, ingrediente_9, cant_ingrediente_9,
                            iva})
                        ' Appends one placeholder per value. With CheckBox2 checked, the text
                        ' grows to "values( '',@v0,@v1,...,@v153". Unchecked, it runs to @v154.
                        For i As Integer = 0 To valores.Count - 1
                            mysncmd.CommandText &= ",@v" & i
                            ' If(valores(i), "") turns a Nothing value into an empty string.
                            ' Because the values are bound as parameters, quotes or commas in the
                            ' cell text stay part of the data and do not change the SQL.
                            mysncmd.Parameters.AddWithValue("@v" & i, If(valores(i), ""))
                        Next
                        ' Closes the VALUES list with '1' for activo, so every inserted row gets
                        ' activo = '1'.
                        mysncmd.CommandText &= ",'1')"

                        mysncmd.CommandType = CommandType.Text
                        ' An insert error reported by the server is caught here. The row is logged
                        ' and the loop continues; the Catch does not end the import.
                        Try
                            mysncmd.ExecuteNonQuery()
                        Catch ex As Exception
                            ' errores becomes visible once any row fails and is not hidden again
                            ' within this method.
                            errores.Visible = True

                            ' The idioma setting picks the language of the message: "1" Spanish,
                            ' "2" French, "3" English. Any other value falls back to the Spanish
                            ' text.
                            Select Case My.Settings.idioma
                                Case "1"
                                    Me.ListBox1.Items.Add("Error Importando Fila Nº : " & filar & " Descripcion: " & descripcion)
                                Case "2"
                                    Me.ListBox1.Items.Add("Erreur Importation numéro de ligne: " & filar & " Description: " & descripcion)
                                Case "3"
                                    Me.ListBox1.Items.Add("Importing Row Error Number: " & filar & " Description:" & descripcion)
                                Case Else
                                    Me.ListBox1.Items.Add("Error Importando Fila Nº : " & filar & " Descripcion: " & descripcion)

                            End Select
                            ' The full exception text, including the stack trace, goes to
                            ' Form1.insertar_notificacion, while ListBox1 gets only the row index
                            ' and description.
                            Form1.insertar_notificacion("Alta ARTICULOS - Error Importando Datos " & ex.ToString)

                        End Try

                        ' Reached whether the insert succeeded or failed, because the inner Catch
                        ' handles every exception. Skipped rows never get here, so their
                        ' connection stays open until the next row closes it.
                        Form1.dbCon.Close()
                End Select
            Catch ex As Exception
                ' This handles failures outside the inner Try, such as Open throwing. The message
                ' uses whatever descripcion holds at that moment. If the failure happened before
                ' the reset at the top of the row, that is the previous row's value.
                errores.Visible = True

                Select Case My.Settings.idioma
                    Case "1"
                        Me.ListBox1.Items.Add("Error Importando Fila Nº : " & filar & " Descripcion: " & descripcion)
                    Case "2"
                        Me.ListBox1.Items.Add("Erreur Importation numéro de ligne: " & filar & " Description: " & descripcion)

                    Case "3"
                        Me.ListBox1.Items.Add("Importing Row Error Number: " & filar & " Description:" & descripcion)
                    Case Else
                        Me.ListBox1.Items.Add("Error Importando Fila Nº : " & filar & " Descripcion: " & descripcion)

                End Select
                ' Logged with the same prefix as the insert errors, so both kinds of failure
                ' appear together in the notifications.
                Form1.insertar_notificacion("Alta ARTICULOS - Error Importando Datos :" & ex.ToString)

            End Try
        Next

        ' The completion message appears once, after every row, whether or not any row failed.
        ' Failures are visible only through errores and ListBox1.
        Select Case My.Settings.idioma
            Case "1"
                ' MsgBox is modal, so the calls after this Select Case run only once the user
                ' closes the dialog.
                MsgBox("Importacion finalizada")
            Case "2"
                MsgBox("Importation terminée")
            Case "3"
                MsgBox("Import Complete")
            Case Else
                MsgBox("Importacion finalizada")

        End Select

        ' Runs once, after the loop and after the dialog is closed.
        Form1.llenarARTICULOS_nuevo()
        ' Marks the end of the run in the notifications, after any per-row error entries added
        ' during the loop.
        Form1.insertar_notificacion("Alta ARTICULOS - Importacion de datos Finalizada.")
        ' BARRA is hidden only when the method reaches its end. An exception from the truncate
        ' step, which sits outside the loop, leaves the method before this line runs.
        Me.BARRA.Visible = False
    End Sub

End Class
