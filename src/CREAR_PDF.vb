' Builds PDF paperwork with PdfSharp. CREAR lays out a programme sign-up form from the controls of
' altacliente, CREAR_re lays out the same form from listclie, and CREAR_dni_pdf places two
' identity-document scans on one page. Both sign-up methods can first wait for a signature capture
' driven through MainWindow. They then draw top to bottom with one running pointY counter that
' starts a new Letter page, with header image and footer, whenever it reaches 650. Dependants are
' read from MySQL through Form1's shared connections. After saving, each method builds a
' 40-character key from the time and an identity number and, when My.Settings.np is "1", passes
' path and key to UploadObject.Main. PoneMarcaAgua separately draws an outlined, half-transparent
' text under every page of an existing PDF and writes it back to the same file.
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Drawing.Layout
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.IO
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
''' <summary>
''' The class declares no fields of its own, so every method rebuilds its state from other forms'
''' controls, Form1's connections and MainWindow's shared members each time it runs.
''' </summary>
Public Class CREAR_PDF

    Private Sub CREAR_PDF_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Hides all but the last four characters of a card number. Spaces and dashes are stripped
    ''' first, so the number of asterisks depends on the digits only, not on how the number was
    ''' typed.
    ''' </summary>
    Private Function EnmascararTarjeta(numero As String) As String
        ' A Nothing input gives an empty string instead of throwing on Replace.
        If numero Is Nothing Then Return ""
        Dim digitos As String = numero.Replace(" ", "").Replace("-", "")
        ' Four characters or fewer are hidden completely, so "123" comes back as "***" and nothing
        ' readable is left.
        If digitos.Length <= 4 Then Return New String("*"c, digitos.Length)
        ' Example: "1234 5678 9012 3456" loses its spaces to 16 digits and becomes twelve
        ' asterisks followed by "3456".
        Return New String("*"c, digitos.Length - 4) & digitos.Substring(digitos.Length - 4)
    End Function
    ''' <summary>
    ''' Produces the sign-up PDF for the person entered on altacliente, in a fixed order. The
    ''' optional signature capture comes first, then the page layout top to bottom, the dependants
    ''' from the database, saving under C:\infoLanmeto\img_temp, the upload key, the optional
    ''' upload, and finally Process.Start on the saved path. Process.Start opens the file with the
    ''' program registered for .pdf files. A database error while reading dependants ends the method
    ''' early through Form1.Msg_temp, so in that case nothing is saved, uploaded or opened.
    ''' </summary>
    Public Sub CREAR()
        ' Runs before any XFont is constructed in this method.
        FuentesPdf.Usar()
        ' The same string names both the signature PNG and the PDF, so the two files of one run
        ' can be matched by name. The date parts are joined without zero-padding or separators,
        ' unlike the upload key built near the end.
        Dim nom_pdf As String = TPV.Nlocal.Text & TPV.Ntpv.Text & Now.Day & Now.Month & Now.Year & Now.Hour & Now.Minute & Now.Second & Now.Millisecond
        Dim numpag As Integer

        ' Signature capture has to finish before any drawing starts, because the PNG it produces
        ' is loaded and drawn at the bottom of the form.
        If My.Settings.usar_firma = True Then
            Try
                ' MainWindow.nombre_img is shared state. It is set here before capture starts and
                ' read again near the end of this method to load the signature from the firmas
                ' folder, so nothing in between may change it.
                MainWindow.nombre_img = nom_pdf & ".png"
                MainWindow.ButtonStartCancel.Text = "Start"
                MainWindow.StartCancel()
                firm.Show()
                firm.Visible = True
                'espero a que termine de firma
                While MainWindow.firmando = True

                    ' Busy-wait. Application.DoEvents keeps processing window messages so the
                    ' signature window stays usable while this form shows the wait cursor. The
                    ' loop ends only when MainWindow.firmando reads False; nothing inside it
                    ' changes that flag.
                    Me.Cursor = Cursors.WaitCursor
                    Application.DoEvents()

                End While

                Me.Cursor = Cursors.Default
            Catch ex As Exception
                ' Any exception while starting capture or waiting lands here. The PDF is still
                ' built, and the later signature draw then either finds a file under nombre_img or
                ' shows its own error message.
                MsgBox("Error cargando panel de firma")
            End Try
        End If

        ' Create a new PDF document
        Dim document As PdfDocument = New PdfDocument()

        ' Create an empty page
        Dim page As PdfPage = document.AddPage()

        ' The sizes are 9-point regular for body lines, 7-point for the closing conditions,
        ' 14-point bold for centred section titles and 9-point bold for labels such as "Titular:".
        ' Vertical steps of 10, 15 and 25 points are chosen to match these sizes.
        Dim font As XFont = New XFont("Arial", 9, XFontStyleEx.Regular)
        Dim font_info As XFont = New XFont("Arial", 7, XFontStyleEx.Regular)
        Dim font_info_azul As XFont = New XFont("Arial", 7, XFontStyleEx.Bold)
        Dim font_titulo As XFont = New XFont("Arial", 14, XFontStyleEx.Bold) 'titulo
        Dim font_titular As XFont = New XFont("Arial", 10, XFontStyleEx.Bold) 'usuarios
        Dim font_cliente As XFont = New XFont("Arial", 9, XFontStyleEx.Bold) 'usuarios
        ' Letter is 612 by 792 points. Size and orientation are set before XGraphics.FromPdfPage
        ' is called, so the drawing surface gets these dimensions. Every page added later repeats
        ' the same two settings before its XGraphics is made.
        page.Size = PageSize.Letter
        page.Orientation = PageOrientation.Portrait


        ' Get an XGraphics object for drawing
        Dim gfx As XGraphics = XGraphics.FromPdfPage(page)

        ' pointY is the baseline of the next line in points, advanced after each drawn item.
        ' pointX is never assigned, so it stays 0 and every centred rectangle starts at x 15 and
        ' spans 585 points to x 600.
        Dim pointY As Integer
        Dim pointX As Integer
        Dim Layout As XTextFormatter

        ' The PDF is written under C:\infoLanmeto\img_temp with the "alta" prefix and the run
        ' name, e.g. "alta" followed by nom_pdf and ".pdf".
        Dim Path As String = "C:\infoLanmeto\img_temp\alta" & nom_pdf & ".pdf"
        pointY = 0
        ' Draw the text
        Try
            ' The header image is tried from Form1.AppPath first. The outer Try only matters when
            ' the fallback in the inner Catch also fails: a message box reports it and the layout
            ' continues with the header area left blank.
            Try
                Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                gfx.DrawImage(img, 1, pointY, 610, 110)

            Catch
                ' The fixed install folder is used only when loading or drawing the image under
                ' Form1.AppPath throws.
                Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                gfx.DrawImage(img2, 1, pointY, 610, 110)
            End Try
        Catch ex As Exception
            MsgBox("Error imprimiendo firma:" & ex.ToString)
        End Try
        ' Reserves the 110-point header plus a 15-point gap whether or not the image was drawn, so
        ' the title box always starts at y 125 and everything below keeps its place.
        pointY = pointY + 110
        pointY = pointY + 15

        ' XStringFormat.Center centres the title both ways inside the 585-by-20 box, so the title
        ' text straddles y 135.
        Dim rect As XRect = New XRect(pointX + 15, pointY, 585, 20)

        gfx.DrawString("DATOS DEL SOLICITANTE", font_titulo, XBrushes.Black, rect, XStringFormat.Center)
        pointY = pointY + 35
        ' DrawString at a point does not wrap, so each paragraph is split by hand into fixed lines
        ' set 10 points apart. Changing the wording means splitting it again so no line runs past
        ' the page's right edge.
        gfx.DrawString("El/los Usuario/s interesan mediante el presente documento incorporarse y adherirse al Programa de fidelización de Mediterránea.", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("Zenbera, S.L. por lo que a tal efecto suscriben el mismo.", font, XBrushes.Black, 10, pointY)

        pointY = pointY + 20
        gfx.DrawString("Los Usuarios declaran que todos los datos reflejados en el presente Formulario de Adhesión son verdaderos, que conocen y aceptan", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("las Condiciones Generales del Programa y manifiesta su adhesión voluntaria a las mismas, constituyendo la firma de este documento", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("de declaración expresa del total conocimiento y aceptación de dichas condiciones, disponibles en las taquillas y oficinas de", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("Mediterránea Zenbera, S.L. o en www.mediterraneazenbera.example.", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 25

        Dim rect_perfi As XRect = New XRect(pointX + 15, pointY, 585, 20)

        gfx.DrawString("Perfiles de usuario", font_titulo, XBrushes.Black, rect_perfi, XStringFormat.Center)
        pointY = pointY + 25
        ' Holder block: a bold label at 270, then ten 15-point lines read straight from
        ' altacliente controls, ending with the residency line. pointY is 435 when the block is
        ' done, which the page-break arithmetic for dependants relies on.
        gfx.DrawString("Titular:", font_cliente, XBrushes.Black, 10, pointY)
        pointY = pointY + 15
        gfx.DrawString("Nombre: " & altacliente.nombrealta.Text, font, XBrushes.Black, 15, pointY)
        pointY = pointY + 15
        gfx.DrawString("Apellido 1º: " & altacliente.apellidosalta.Text, font, XBrushes.Black, 15, pointY)
        pointY = pointY + 15
        gfx.DrawString("Apellido 2º: " & altacliente.apellidosalta2.Text, font, XBrushes.Black, 15, pointY)
        pointY = pointY + 15
        gfx.DrawString("Fecha de nacimiento: " & altacliente.F_NACIMIENTO.Text, font, XBrushes.Black, 15, pointY)
        pointY = pointY + 15
        gfx.DrawString("Direccion: " & altacliente.direccion.Text, font, XBrushes.Black, 15, pointY)
        pointY = pointY + 15
        gfx.DrawString("Municipio: " & altacliente.municipio.Text & " - Codigo postal: " & altacliente.cod_postal.Text, font, XBrushes.Black, 15, pointY)
        pointY = pointY + 15
        gfx.DrawString("Provincia : " & altacliente.prov.Text, font, XBrushes.Black, 15, pointY)
        pointY = pointY + 15
        gfx.DrawString("Telefono : " & altacliente.telefonoalta.Text & " - Telefono 2º: " & altacliente.telefonoalta2.Text, font, XBrushes.Black, 15, pointY)
        pointY = pointY + 15
        gfx.DrawString("Correo electrónico : " & altacliente.emailalta.Text, font, XBrushes.Black, 15, pointY)
        pointY = pointY + 15
        ' Only SelectedIndex 0 to 3 draw a residency line. Any other value, including -1 when
        ' nothing is selected, draws nothing, yet the next step still advances 15 points and
        ' leaves an empty line.
        Select Case altacliente.tip_resi.SelectedIndex
            Case 0
                gfx.DrawString("Condicion vigente residente : No ", font, XBrushes.Black, 15, pointY)
            Case 1
                gfx.DrawString("Condicion vigente residente : Baleares ", font, XBrushes.Black, 15, pointY)
            Case 2
                gfx.DrawString("Condicion vigente residente : Formentera ", font, XBrushes.Black, 15, pointY)
            Case 3
                gfx.DrawString("Condicion vigente residente : Formentera No comunitario ", font, XBrushes.Black, 15, pointY)
        End Select
        pointY = pointY + 15

        ' This pattern is used for all three Form1 connections: close the connection if it exists,
        ' then open it. If Open throws, which also happens when the connection is Nothing,
        ' Form1.Conexion is called and Open is tried once more. A second failure is not caught
        ' here and propagates to the caller.
        If Not Form1.dbCon3 Is Nothing Then Form1.dbCon3.Close()
        Try
            Form1.dbCon3.Open()
        Catch
            Form1.Conexion()
            Form1.dbCon3.Open()
        End Try
        Dim sqlQuery3 As New MySql.Data.MySqlClient.MySqlCommand
        ' DEPENDIENTES_TEMP is emptied every time a form is generated. This method only clears it
        ' and never reads or fills it.
        sqlQuery3.CommandText = "TRUNCATE DEPENDIENTES_TEMP"
        sqlQuery3.CommandType = CommandType.Text
        sqlQuery3.Connection = Form1.dbCon3

        sqlQuery3.ExecuteNonQuery()
        ' dbCon3 is closed at once because only the truncate uses it.
        Form1.dbCon3.Close()

        If Not Form1.dbCon2 Is Nothing Then Form1.dbCon2.Close()
        Try
            Form1.dbCon2.Open()
        Catch
            Form1.Conexion()
            Form1.dbCon2.Open()
        End Try
        Dim sqlQuery2 As New MySql.Data.MySqlClient.MySqlCommand
        Dim reader2 As IDataReader


        sqlQuery2.Connection = Form1.dbCon2
        ' Selects the dependant links for the holder whose code is in altacliente.ncod. The code
        ' is bound as the @titular parameter rather than pasted into the SQL text.
        sqlQuery2.CommandText = "SELECT * FROM DEPENDIENTES where ID_USUARIO_TITULAR = @titular"
        sqlQuery2.Parameters.AddWithValue("@titular", altacliente.ncod.Text)

        Try
            ' If the query fails, the error text is shown through Msg_temp and the method returns
            ' before any file is saved.
            reader2 = sqlQuery2.ExecuteReader()
        Catch ex As Exception
            Form1.Msg_temp(5, "Error ", ex.ToString, 2)
            Exit Sub
        End Try
        Dim dta As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim dts As DataSet

        ' One pass per linked dependant. reader2 stays open on dbCon2 while each dependant's
        ' CLIENTES row is read over the separate dbCon, because a MySQL connection serves only one
        ' open data reader at a time.
        While reader2.Read()
            Dim id_dependiente2 As String = (CType(reader2, IDataRecord)("ID_DEPENDIENTE"))
            Dim uso_pun_dependiente As String = (CType(reader2, IDataRecord)("USO_PUNTOS"))

            Dim sqlQuery As New MySql.Data.MySqlClient.MySqlCommand

            ' dbCon is closed and reopened for every dependant, matching the reader.Close and
            ' dbCon.Close at the end of each pass.
            If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
            Try
                Form1.dbCon.Open()
            Catch
                Form1.Conexion()
                Form1.dbCon.Open()

            End Try

            Dim reader As IDataReader

            Dim sqlQuery4 As New MySql.Data.MySqlClient.MySqlCommand
            sqlQuery4.Connection = Form1.dbCon
            ' Fetches the CLIENTES row whose id is the dependant id from the link row. Every row
            ' returned is drawn as its own profile.
            sqlQuery4.CommandText = "SELECT * FROM CLIENTES where id = @id"
            sqlQuery4.Parameters.AddWithValue("@id", id_dependiente2)
            Try
                reader = sqlQuery4.ExecuteReader()
            Catch ex As Exception
                Form1.Msg_temp(5, "Error ", ex.ToString, 2)
                Exit Sub
            End Try
            ' A local declared without an initializer inside a VB loop keeps its value between
            ' passes, so num_depend counts across all dependants, not per link row. Profiles are
            ' therefore numbered #1, #2, #3 in order.
            Dim num_depend As Integer

            ' A page-break check runs before each dependant. Each dependant adds 145 points (a
            ' 25-point gap plus eight 15-point lines). The holder block ends at 435, so one
            ' dependant ends at 580 and two end at 725.
            While reader.Read()
                ' The test runs before a profile is drawn, not after, so a profile that begins
                ' below 650 is finished on the current page.
                If pointY >= 650 Then
                    ' Create a new page
                    numpag = numpag + 1
                    ' The footer goes at y 750 of the page being left, below the 650 threshold. It
                    ' carries the number just incremented, so the first break labels page 1.
                    Dim rectpie As XRect = New XRect(pointX + 15, 750, 585, 20)

                    gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie, XStringFormat.Center)
                    ' page and gfx are both replaced, so every later DrawString lands on the new
                    ' page.
                    page = document.AddPage()
                    page.Size = PageSize.Letter
                    page.Orientation = PageOrientation.Portrait

                    ' Get an XGraphics object for drawing
                    gfx = XGraphics.FromPdfPage(page)
                    ' A new page starts at 1 and gets the same 110-point header, so content
                    ' resumes at 111.
                    pointY = 1
                    Try
                        Try
                            Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                            gfx.DrawImage(img, 1, pointY, 610, 110)

                        Catch
                            Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                            gfx.DrawImage(img2, 1, pointY, 610, 110)
                        End Try
                    Catch ex As Exception
                        MsgBox("Error imprimiendo firma:" & ex.ToString)
                    End Try
                    pointY = pointY + 110

                End If
                num_depend = num_depend + 1
                ' Because num_depend counts across all dependants, the "Autorizado/s" heading is
                ' drawn only above the first profile, in the 25-point gap before "Perfil #1".
                If num_depend = 1 Then gfx.DrawString("Autorizado/s", font_cliente, XBrushes.Black, 10, pointY)
                pointY = pointY + 25

                ' Each profile has a bold "Perfil #n" label followed by eight fields read from
                ' CLIENTES by column name.
                gfx.DrawString("Perfil #" & num_depend, font_cliente, XBrushes.Black, 10, pointY)
                pointY = pointY + 15
                gfx.DrawString("Nombre: " & CType(reader, IDataRecord)("NOMBRE"), font, XBrushes.Black, 15, pointY)
                pointY = pointY + 15
                gfx.DrawString("Apellido 1º: " & CType(reader, IDataRecord)("APELLIDOS"), font, XBrushes.Black, 15, pointY)
                pointY = pointY + 15
                gfx.DrawString("Apellido 2º: " & CType(reader, IDataRecord)("APELLIDOS_2"), font, XBrushes.Black, 15, pointY)
                pointY = pointY + 15
                gfx.DrawString("Fecha de nacimiento: " & CType(reader, IDataRecord)("FECHA_NACIMIENTO"), font, XBrushes.Black, 15, pointY)
                pointY = pointY + 15
                gfx.DrawString("Direccion: " & CType(reader, IDataRecord)("Direccion"), font, XBrushes.Black, 15, pointY)
                pointY = pointY + 15
                gfx.DrawString("Municipio: " & CType(reader, IDataRecord)("municipio") & " - Codigo postal: " & CType(reader, IDataRecord)("COD_POSTAL"), font, XBrushes.Black, 15, pointY)
                pointY = pointY + 15
                gfx.DrawString("Provincia : " & CType(reader, IDataRecord)("provincia"), font, XBrushes.Black, 15, pointY)
                pointY = pointY + 15


            End While

            ' Closing the reader before dbCon.Close frees the connection for the next dependant's
            ' query.
            reader.Close()
            reader = Nothing


            Form1.dbCon.Close()
        End While
        reader2.Close()
        reader2 = Nothing

        Form1.dbCon2.Close()

        ' With the dependants done, the same break test guards the documents section, so its title
        ' never starts at or below 650 on the old page.
        If pointY >= 650 Then
            ' Create a new page
            numpag = numpag + 1
            Dim rectpie As XRect = New XRect(pointX + 15, 750, 585, 20)

            gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie, XStringFormat.Center)
            page = document.AddPage()
            page.Size = PageSize.Letter
            page.Orientation = PageOrientation.Portrait

            ' Get an XGraphics object for drawing
            gfx = XGraphics.FromPdfPage(page)
            pointY = 1
            Try
                Try
                    Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img, 1, pointY, 610, 110)

                Catch
                    Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img2, 1, pointY, 610, 110)
                End Try
            Catch ex As Exception
                MsgBox("Error imprimiendo firma:" & ex.ToString)
            End Try
            pointY = pointY + 110
        End If
        ' The documents section lists the holder's attached documents under a centred title.
        Dim rect_documen As XRect = New XRect(pointX + 15, pointY, 585, 20)

        gfx.DrawString("Documentos adjuntados", font_titulo, XBrushes.Black, rect_documen, XStringFormat.Center)
        pointY = pointY + 25
        gfx.DrawString("Titular:", font_cliente, XBrushes.Black, 10, pointY)
        ' num_doc gives how many entries of the zero-based n_doc array to list, so n runs from 1
        ' and indexes n - 1. With 0 the loop body never runs and only the "Titular:" label is
        ' drawn. There is no page-break test inside the loop, so every entry goes on the current
        ' page.
        Dim nume As Integer = altacliente.num_doc
        For n As Integer = 1 To nume
            pointY = pointY + 15
            gfx.DrawString(altacliente.n_doc(n - 1), font_cliente, XBrushes.Black, 10, pointY)

        Next
        ' The 25-point gap is added before the break test, so the next section starts either 25
        ' points lower or at 111 on a new page.
        pointY = pointY + 25
        If pointY >= 650 Then
            ' Create a new page
            numpag = numpag + 1
            Dim rectpie As XRect = New XRect(pointX + 15, 750, 585, 20)

            gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie, XStringFormat.Center)
            page = document.AddPage()
            page.Size = PageSize.Letter
            page.Orientation = PageOrientation.Portrait

            ' Get an XGraphics object for drawing
            gfx = XGraphics.FromPdfPage(page)
            pointY = 1
            Try
                Try
                    Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img, 1, pointY, 610, 110)

                Catch
                    Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img2, 1, pointY, 610, 110)
                End Try
            Catch ex As Exception
                MsgBox("Error imprimiendo firma:" & ex.ToString)
            End Try
            pointY = pointY + 110
        End If

        Dim rect_metodo As XRect = New XRect(pointX + 15, pointY, 585, 20)

        gfx.DrawString("Metodo de embarque autorizado", font_titulo, XBrushes.Black, rect_metodo, XStringFormat.Center)
        pointY = pointY + 25
        gfx.DrawString("Titular:", font_cliente, XBrushes.Black, 10, pointY)
        ' Each allowed boarding method adds one 15-point line under "Titular:". The card and
        ' fingerprint lines also need a non-empty card number or HUELLA_FIR value, so a ticked box
        ' without data prints nothing.
        If altacliente.permi_dni.Checked = True Then
            pointY = pointY + 15
            gfx.DrawString(altacliente.tip_doc_dni.Text, font_cliente, XBrushes.Black, 10, pointY)
        End If
        If altacliente.ntarjeta.Text <> "" And altacliente.permi_tarj.Checked = True Then
            pointY = pointY + 15
            gfx.DrawString("Tarjeta Mediterranea zenbera", font_cliente, XBrushes.Black, 10, pointY)
        End If
        If altacliente.HUELLA_FIR <> "" And altacliente.permi_huella.Checked = True Then
            pointY = pointY + 15
            gfx.DrawString("Huella dactilar", font_cliente, XBrushes.Black, 10, pointY)
        End If

        ' The section's end position depends on how many methods were printed, from 0 to 3 lines,
        ' so the break test follows rather than precedes it.
        pointY = pointY + 25
        If pointY >= 650 Then
            ' Create a new page
            numpag = numpag + 1
            Dim rectpie As XRect = New XRect(pointX + 15, 750, 585, 20)

            gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie, XStringFormat.Center)
            page = document.AddPage()
            page.Size = PageSize.Letter
            page.Orientation = PageOrientation.Portrait

            ' Get an XGraphics object for drawing
            gfx = XGraphics.FromPdfPage(page)
            pointY = 1
            Try
                Try
                    Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img, 1, pointY, 610, 110)

                Catch
                    Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img2, 1, pointY, 610, 110)
                End Try
            Catch ex As Exception
                MsgBox("Error imprimiendo firma:" & ex.ToString)
            End Try
            pointY = pointY + 110
        End If

        Dim rect_metodo_pag As XRect = New XRect(pointX + 15, pointY, 585, 20)

        ' The payment title is followed by 30 points rather than the usual 25 before its four-line
        ' paragraph.
        gfx.DrawString("Metodo de pago", font_titulo, XBrushes.Black, rect_metodo_pag, XStringFormat.Center)
        pointY = pointY + 30
        gfx.DrawString("Por la presente el Titular autoriza a Mediterránea Zenbera, S.L., para abrir una cuenta de transporte a su nombre y cargar contra", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("la tarjeta aquí especificada, de la cual es titular, cualquier gasto motivado por los servicios de transporte contratados, ya sea ", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("como medio de pago directo o para llevar a cabo la carga/recarga en la cuantía que se desee así como garantía de dichas operaciones,", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("sin que sea precisa firma autorizada en la boleta electrónica por el Terminal de pago o en el formulario UATP debidamente cumplimentado.", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 20
        If pointY >= 650 Then
            ' Create a new page
            numpag = numpag + 1
            Dim rectpie As XRect = New XRect(pointX + 15, 750, 585, 20)

            gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie, XStringFormat.Center)
            page = document.AddPage()
            page.Size = PageSize.Letter
            page.Orientation = PageOrientation.Portrait

            ' Get an XGraphics object for drawing
            gfx = XGraphics.FromPdfPage(page)
            pointY = 1
            Try
                Try
                    Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img, 1, pointY, 610, 110)

                Catch
                    Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img2, 1, pointY, 610, 110)
                End Try
            Catch ex As Exception
                MsgBox("Error imprimiendo firma:" & ex.ToString)
            End Try
            pointY = pointY + 110
        End If
        ' These five lines are drawn with no break test between them. The test before them is the
        ' last chance to move to a new page.
        gfx.DrawString("Puede cambiar su Método de pago visitando el sitio web de Mediterránea Zenbera, S.L. y haciendo clic en el enlace disponible. ", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 20
        gfx.DrawString("Si el pago no se configura correctamente, debido a caducidad, insuficiencia de fondos, o por alguna otra razón, y no cambia su Método", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("de pago o cancela su cuenta, Mediterránea Zenbera, S.L. podrá suspender su acceso al servicio hasta que obtenga un Método de pago válido.", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("Cuando actualice su Método de pago, autoriza a Mediterránea Zenbera, S.L. continuar facturando al Método de pago actualizado y seguirá", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("siendo responsable de cualquier cantidad no cobrada.", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 20
        ' The break test sits just before the card block, so the card details stay together on one
        ' page.
        If pointY >= 650 Then
            ' Create a new page

            Dim rectpie As XRect = New XRect(pointX + 15, 750, 585, 20)

            numpag = numpag + 1
            ' In this break block numpag is incremented before the footer.
            gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie, XStringFormat.Center)
            page = document.AddPage()
            page.Size = PageSize.Letter
            page.Orientation = PageOrientation.Portrait

            ' Get an XGraphics object for drawing
            gfx = XGraphics.FromPdfPage(page)
            pointY = 1
            Try
                Try
                    Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img, 1, pointY, 610, 110)

                Catch
                    Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img2, 1, pointY, 610, 110)
                End Try
            Catch ex As Exception
                MsgBox("Error imprimiendo firma:" & ex.ToString)
            End Try
            pointY = pointY + 110
        End If
        ' Card block: holder name, masked number, expiry and a fixed security-code line, each 15
        ' points apart.
        gfx.DrawString("Tarjeta de credito:", font_cliente, XBrushes.Black, 10, pointY)
        pointY = pointY + 15
        gfx.DrawString("Titular: " & altacliente.TIT_TARJ.Text, font, XBrushes.Black, 10, pointY)
        pointY = pointY + 15
        ' Only the masked form reaches the PDF. Whatever N_TARJ contains, at most its last four
        ' characters are readable.
        gfx.DrawString("Numero: " & EnmascararTarjeta(altacliente.N_TARJ.Text), font, XBrushes.Black, 10, pointY)
        pointY = pointY + 15
        ' Month and year are printed exactly as typed, joined by a slash; no format check is done
        ' here.
        gfx.DrawString("Fecha de expiración (mm/aa): " & altacliente.CAD_TARJ_M.Text & "/" & altacliente.CAD_TARJ_A.Text, font, XBrushes.Black, 10, pointY)
        pointY = pointY + 15
        ' The security code is never read from any control; this line always shows three
        ' asterisks.
        gfx.DrawString("CSV: ***", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 15
        If pointY >= 650 Then
            ' Create a new page
            numpag = numpag + 1
            Dim rectpie As XRect = New XRect(pointX + 15, 750, 585, 20)

            gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie, XStringFormat.Center)
            page = document.AddPage()
            page.Size = PageSize.Letter
            page.Orientation = PageOrientation.Portrait

            ' Get an XGraphics object for drawing
            gfx = XGraphics.FromPdfPage(page)
            pointY = 1
            Try
                Try
                    Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img, 1, pointY, 610, 110)

                Catch
                    Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img2, 1, pointY, 610, 110)
                End Try
            Catch ex As Exception
                MsgBox("Error imprimiendo firma:" & ex.ToString)
            End Try
            pointY = pointY + 110
        End If

        ' The data-consent paragraph uses the same 10-point line spacing as the other legal text,
        ' with 25 points after it.
        gfx.DrawString("El/los Usuario/s MANIFIESTAN su deseo de pertenecer al Programa de fidelización de Mediterránea Zenbera, S.L. y autorizan a que los", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("datos personales recogidos serán incorporados y tratados en los ficheros denominados USUARIO y TARJETA, cuya finalidad es la gestión", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("del soporte de títulos de transporte basado en la tecnología del Programa de fidelización de Mediterránea Zenbera, S.L. y para facilitar", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("información acerca de la promoción del transporte y sobre las incidencias en el mismo. Los datos incorporados al fichero no serán cedidos,", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString(" salvo en los casos previstos en la Ley.", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 25
        If pointY >= 650 Then
            ' Create a new page
            numpag = numpag + 1
            Dim rectpie As XRect = New XRect(pointX + 15, 750, 585, 20)

            gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie, XStringFormat.Center)
            page = document.AddPage()
            page.Size = PageSize.Letter
            page.Orientation = PageOrientation.Portrait

            ' Get an XGraphics object for drawing
            gfx = XGraphics.FromPdfPage(page)
            ' Unlike every other break block, this one restarts at 25 and draws no header image,
            ' so the paragraph after it sits near the top of a page without a header.
            pointY = 25
        End If

        gfx.DrawString("El responsable del fichero es Mediterránea Zenbera, S.L., y la dirección donde el interesado podrá ejercer los derechos de acceso,", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        ' Form1.Local.Text is spliced into the legal sentence and also used for the place line
        ' just below, so both show the same location text.
        gfx.DrawString("rectificación, cancelación y oposición ante el mismo es en " & Form1.Local.Text & ", de todo lo cual se informa en cumplimiento del artículo 5", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("de la Ley Orgánica 15/1999, de 13 de diciembre, de Protección de Datos de Carácter Personal.", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 25


        gfx.DrawString("En " & Form1.Local.Text & ",", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 25
        If pointY >= 650 Then
            ' Create a new page
            numpag = numpag + 1
            Dim rectpie As XRect = New XRect(pointX + 15, 750, 585, 20)

            gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie, XStringFormat.Center)
            page = document.AddPage()
            page.Size = PageSize.Letter
            page.Orientation = PageOrientation.Portrait

            ' Get an XGraphics object for drawing
            gfx = XGraphics.FromPdfPage(page)
            pointY = 1
            Try
                Try
                    Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img, 1, pointY, 610, 110)

                Catch
                    Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img2, 1, pointY, 610, 110)
                End Try
            Catch ex As Exception
                MsgBox("Error imprimiendo firma:" & ex.ToString)
            End Try
            pointY = pointY + 110

        End If

        ' For each checkbox exactly one of the two sentences is drawn, so the PDF records the
        ' choice whether it is ticked or not.
        If altacliente.AC_GE_CE.Checked = True Then
            gfx.DrawString("Acepto que Mediterranea Zenbera gestione mis certificados", font_cliente, XBrushes.Black, 10, pointY)
            pointY = pointY + 15
        Else
            gfx.DrawString("No acepto que Mediterranea Zenbera gestione mis certificados", font_cliente, XBrushes.Black, 10, pointY)
            pointY = pointY + 15

        End If
        If altacliente.AC_PB.Checked = True Then
            gfx.DrawString("Acepto recibir publicidad", font_cliente, XBrushes.Black, 10, pointY)
            pointY = pointY + 15
        Else
            gfx.DrawString("No acepto recibir publicidad", font_cliente, XBrushes.Black, 10, pointY)
            pointY = pointY + 15

        End If
        gfx.DrawString("Firmado.", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 25
        ' The holder's full name comes from the same three altacliente boxes used in the holder
        ' block, joined by spaces.
        gfx.DrawString("El titular: " & altacliente.nombrealta.Text & " " & altacliente.apellidosalta.Text & " " & altacliente.apellidosalta2.Text, font, XBrushes.Black, 10, pointY)
        pointY = pointY + 25
        'leemos imagen de firma y la pintamos
        If My.Settings.usar_firma = True Then
            Try
                ' Loads the PNG named in MainWindow.nombre_img from c:\infodTPV2\firmas and
                ' stretches it into a 200-by-80 box at x 50. The whole step is skipped when
                ' usar_firma is off.
                Dim img_firma As XImage = XImage.FromFile("c:\infodTPV2\firmas\" & MainWindow.nombre_img)
                gfx.DrawImage(img_firma, 50, pointY, 200, 80)
            Catch ex As Exception
                MsgBox("Error imprimiendo firma:" & ex.ToString)
            End Try
        End If
        ' Advances 105 points whether or not a signature was drawn, keeping room for the 80-point
        ' image plus a 25-point gap.
        pointY = pointY + 105
        If pointY >= 650 Then
            ' Create a new page
            numpag = numpag + 1
            Dim rectpie As XRect = New XRect(pointX + 15, 750, 585, 20)

            gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie, XStringFormat.Center)
            page = document.AddPage()
            page.Size = PageSize.Letter
            page.Orientation = PageOrientation.Portrait

            ' Get an XGraphics object for drawing
            gfx = XGraphics.FromPdfPage(page)
            pointY = 1
            Try
                Try
                    Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img, 1, pointY, 610, 110)

                Catch
                    Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img2, 1, pointY, 610, 110)
                End Try
            Catch ex As Exception
                MsgBox("Error imprimiendo firma:" & ex.ToString)
            End Try
            pointY = pointY + 110
        End If
        ' The closing conditions use the 7-point font with 8-point line spacing, so their lines
        ' hold more text than the 9-point body lines.
        Dim rect_condi As XRect = New XRect(pointX + 15, pointY, 585, 20)
        gfx.DrawString("Condiciones Generales del Programa de fidelizacion de Mediterranea Zenbera, S.L.", font_info_azul, XBrushes.Black, rect_condi, XStringFormat.Center)
        pointY = pointY + 25
        gfx.DrawString("El Programa de fidelización de Mediterránea Zenbera, S.L. constituye una aportación de MP al conjunto de la tecnología desarrollada por la compañía, capaz de integrar el sistema tarifario", font_info, XBrushes.Black, 10, pointY)
        pointY = pointY + 8
        gfx.DrawString("establecido por MP, y cuyas principales contribuciones son una mejora en la accesibilidad al transporte de pasajeros y una mayor facilidad y calidad en el tratamiento de los datos de ", font_info, XBrushes.Black, 10, pointY)
        pointY = pointY + 8
        gfx.DrawString("explotación, al tiempo que favorece el control del fraude.", font_info, XBrushes.Black, 10, pointY)
        pointY = pointY + 15
        gfx.DrawString("Este nuevo sistema constituido por una tarjeta virtual multisoporte, recargable y multipersonal que servirá como medio autorizado soporte para abonar los títulos de transporte no  personales", font_info, XBrushes.Black, 10, pointY)
        pointY = pointY + 8
        gfx.DrawString("-como tarjeta monedero o medio de pago- conforme a sus condiciones de uso. (Contrato general de transporte)", font_info, XBrushes.Black, 10, pointY)
        ' After the conditions, this test decides whether the final footer goes on the current
        ' page or on a fresh page that has only the header.
        If pointY >= 650 Then
            ' Create a new page
            numpag = numpag + 1
            Dim rectpie As XRect = New XRect(pointX + 15, 750, 585, 20)

            gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie, XStringFormat.Center)
            page = document.AddPage()
            page.Size = PageSize.Letter
            page.Orientation = PageOrientation.Portrait

            ' Get an XGraphics object for drawing
            gfx = XGraphics.FromPdfPage(page)
            pointY = 1
            Try
                Try
                    Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img, 1, pointY, 610, 110)

                Catch
                    Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img2, 1, pointY, 610, 110)
                End Try
            Catch ex As Exception
                MsgBox("Error imprimiendo firma:" & ex.ToString)
            End Try
            pointY = pointY + 110
        End If

        ' The last page's footer is drawn unconditionally, numbered one more than the last break.
        ' With no breaks the single page is numbered 1.
        numpag = numpag + 1
        Dim rectpie_f As XRect = New XRect(pointX + 15, 750, 585, 20)

        gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie_f, XStringFormat.Center)

        ' Create new page
        page = document.AddPage()
        ' A page is added and then removed at once, so the saved document ends with the page that
        ' just received its footer. The gfx made for it is never drawn on.
        page.Size = PageSize.Letter
        page.Orientation = PageOrientation.Portrait

        ' Get an XGraphics object for drawing
        gfx = XGraphics.FromPdfPage(page)

        document.Pages.Remove(page)

        'relizo copia en disco duro

        Try
            ' A failed save is caught and ignored. The key building, upload and Process.Start that
            ' follow run with the same path either way.
            document.Save(Path)
        Catch ex As Exception
        End Try


        Dim array(3) As Double

        array(0) = 1.5 ' centro de pagina horizontal
        array(1) = 2 ' centro de pagina vertical
        array(2) = 100 ' centro de texto horizontal
        array(3) = 8 ' centro de texto vertical


        ' Builds the upload key: a 4-digit year followed by zero-padded month, day, hour, minute
        ' and second, which is 14 characters, then the identity number typed in altacliente.DNI.
        Dim dtStringAnyo As String = Now.Year
        Dim dtStringMes As String = Now.Month
        Dim dtStringdia As String = Now.Day
        Dim dtStringhora As String = Now.Hour
        Dim dtStringmin As String = Now.Minute
        Dim dtStringseg As String = Now.Second
        ' Len on the number's string form decides the padding. Month 7 gives "7", length 1, so it
        ' becomes "07"; 11 stays "11".
        If Len(dtStringMes) < 2 Then dtStringMes = "0" & dtStringMes
        If Len(dtStringdia) < 2 Then dtStringdia = "0" & dtStringdia
        If Len(dtStringhora) < 2 Then dtStringhora = "0" & dtStringhora
        If Len(dtStringmin) < 2 Then dtStringmin = "0" & dtStringmin
        If Len(dtStringseg) < 2 Then dtStringseg = "0" & dtStringseg
        Dim cadena As String = dtStringAnyo & dtStringMes & dtStringdia & dtStringhora & dtStringmin & dtStringseg & altacliente.DNI.Text

        ' Separators are removed from the whole string, so a DNI typed as "12345678-Z" contributes
        ' "12345678Z".
        cadena = Replace(cadena, "/", "")
        cadena = Replace(cadena, "\", "")
        cadena = Replace(cadena, "-", "")
        cadena = Replace(cadena, ":", "")
        cadena = Replace(cadena, " ", "")
        cadena = Replace(cadena, ".", "")

        ' Pads on the right with "0" to at least 40 characters. Fourteen date characters plus a
        ' 9-character DNI make 23, so 17 zeros are appended. A longer string is kept whole, and an
        ' empty DNI leaves 26 zeros after the date.
        While Len(cadena) < 40
            cadena = cadena & "0"
        End While
        'subimos a amazon s3 pdf
        If My.Settings.np = "1" Then

            ' Runs only when My.Settings.np is "1". The key is kept on
            ' altacliente.nom_hoja_alta_s3, and the bucket name, local path and key plus ".pdf"
            ' are set on UploadObject's shared members before Main is called, so all three must be
            ' assigned first.
            altacliente.nom_hoja_alta_s3 = cadena
            UploadObject.bucketName = "mp-altas"
            UploadObject.filePath = Path
            UploadObject.keyName = cadena & ".pdf"

            UploadObject.Main()
        End If

        'abrimos pdf
        Process.Start(Path)
    End Sub
    ''' <summary>
    ''' Puts two identity-document images, given as file paths, one above the other on a single
    ''' Letter page and saves it under img_temp. It then builds a 40-character key the same way as
    ''' the sign-up methods and, when My.Settings.np is "1", uploads under the "mp-dni" bucket name.
    ''' No signature step or database access happens here, and the PDF is not opened afterwards.
    ''' </summary>
    Public Sub CREAR_dni_pdf(imagen_1 As String, imagen_2 As String)
        FuentesPdf.Usar()
        ' The run name is only used in this method's file path, with the "capt_dni_multiple"
        ' prefix.
        Dim nom_pdf As String = TPV.Nlocal.Text & TPV.Ntpv.Text & Now.Day & Now.Month & Now.Year & Now.Hour & Now.Minute & Now.Second & Now.Millisecond


        ' Create a new PDF document
        Dim document As PdfDocument = New PdfDocument()

        ' Create an empty page
        Dim page As PdfPage = document.AddPage()

        Dim font As XFont = New XFont("Arial", 9, XFontStyleEx.Regular)
        Dim font_info As XFont = New XFont("Arial", 7, XFontStyleEx.Regular)
        Dim font_info_azul As XFont = New XFont("Arial", 7, XFontStyleEx.Bold)
        Dim font_titulo As XFont = New XFont("Arial", 14, XFontStyleEx.Bold) 'titulo
        Dim font_titular As XFont = New XFont("Arial", 10, XFontStyleEx.Bold) 'usuarios
        Dim font_cliente As XFont = New XFont("Arial", 9, XFontStyleEx.Bold) 'usuarios
        page.Size = PageSize.Letter
        page.Orientation = PageOrientation.Portrait

        ' Get an XGraphics object for drawing
        Dim gfx As XGraphics = XGraphics.FromPdfPage(page)

        Dim pointY As Integer
        Dim pointX As Integer
        Dim Layout As XTextFormatter

        Dim Path As String = "C:\infoLanmeto\img_temp\capt_dni_multiple" & nom_pdf & ".pdf"
        pointY = 10
        ' Both scans share the page height left after the three 10-point margins.
        Dim alto As Double = (page.Height.Point - 30) / 2
        ' On Letter, alto is (792 - 30) / 2 = 381, so the first image covers y 10 to 391.
        Try
            ' Each image is stretched to 600 wide and alto high whatever its own aspect ratio. A
            ' failed load shows a message and leaves that area empty.
            Dim img As XImage = XImage.FromFile(imagen_1)
            gfx.DrawImage(img, 1, pointY, 600, alto)

        Catch ex As Exception
            MsgBox("Error imprimiendoimg:" & ex.ToString)
        End Try

        ' The second scan starts 10 points below the first one's height.
        pointY = CInt(pointY + alto + 10)
        ' pointY becomes CInt(10 + 381 + 10) = 401, so the second image covers y 401 to 782 and
        ' leaves 10 points at the bottom.
        Try
            Dim img As XImage = XImage.FromFile(imagen_2)
            gfx.DrawImage(img, 1, pointY, 600, alto)

        Catch ex As Exception
            MsgBox("Error imprimiendoimg:" & ex.ToString)
        End Try
        Try
            ' A failed save is swallowed and the key and upload steps still run with the same
            ' path.
            document.Save(Path)
        Catch ex As Exception

        End Try

        Dim cadena As String
        Dim dtStringAnyo As String = Now.Year
        Dim dtStringMes As String = Now.Month
        Dim dtStringdia As String = Now.Day
        Dim dtStringhora As String = Now.Hour
        Dim dtStringmin As String = Now.Minute
        Dim dtStringseg As String = Now.Second
        If Len(dtStringMes) < 2 Then dtStringMes = "0" & dtStringMes
        If Len(dtStringdia) < 2 Then dtStringdia = "0" & dtStringdia
        If Len(dtStringhora) < 2 Then dtStringhora = "0" & dtStringhora
        If Len(dtStringmin) < 2 Then dtStringmin = "0" & dtStringmin
        If Len(dtStringseg) < 2 Then dtStringseg = "0" & dtStringseg
        ' The identity number comes from altacliente when its DNI box has text, otherwise from
        ' listclie, so this method serves both forms.
        If altacliente.DNI.Text <> "" Then
            cadena = dtStringAnyo & dtStringMes & dtStringdia & dtStringhora & dtStringmin & dtStringseg & altacliente.DNI.Text
        Else
            cadena = dtStringAnyo & dtStringMes & dtStringdia & dtStringhora & dtStringmin & dtStringseg & listclie.DNI.Text
        End If
        cadena = Replace(cadena, "/", "")
        cadena = Replace(cadena, "\", "")
        cadena = Replace(cadena, "-", "")
        cadena = Replace(cadena, ":", "")
        cadena = Replace(cadena, " ", "")
        cadena = Replace(cadena, ".", "")
        ' Same padding as the sign-up key: at least 40 characters, right-filled with "0".
        While Len(cadena) < 40
            cadena = cadena & "0"
        End While

        If My.Settings.np = "1" Then

            ' The key and local path are stored on both altacliente and listclie, whichever form
            ' supplied the DNI, so either form can refer to the uploaded scan later.
            altacliente.nom_pdf_dni = cadena
            listclie.nom_pdf_dni = cadena
            UploadObject.bucketName = "mp-dni"

            UploadObject.filePath = Path
            altacliente.RUT_pdf_dni = Path
            listclie.RUT_pdf_dni = Path

            UploadObject.keyName = cadena & ".pdf"

            UploadObject.Main()


        End If
    End Sub
    ''' <summary>
    ''' Same sign-up form as CREAR, but filled from listclie. The holder and dependant blocks also
    ''' show the identity number, and a fixed validity line is added. The PDF path uses Now.Ticks,
    ''' and the final footer sits at y 710 with no extra page added. The upload key uses
    ''' listclie.DNI and is stored on listclie.nom_hoja_alta_s3.
    ''' </summary>
    Public Sub CREAR_re()
        FuentesPdf.Usar()
        Dim numpag As Integer

        If My.Settings.usar_firma = True Then
            Try
                ' Here nom_pdf is local to the Try and only names the signature PNG through
                ' MainWindow.nombre_img. The PDF path is built from Now.Ticks instead, so the two
                ' files do not share a name.
                Dim nom_pdf As String = TPV.Nlocal.Text & TPV.Ntpv.Text & Now.Day & Now.Month & Now.Year & Now.Hour & Now.Minute & Now.Second & Now.Millisecond
                MainWindow.nombre_img = nom_pdf & ".png"
                MainWindow.ButtonStartCancel.Text = "Start"
                MainWindow.StartCancel()
                firm.Show()
                firm.Visible = True
                'espero a que termine de firma
                While MainWindow.firmando = True

                    Me.Cursor = Cursors.WaitCursor
                    Application.DoEvents()

                End While

                Me.Cursor = Cursors.Default
            Catch ex As Exception
                MsgBox("Error cargando panel de firma")
            End Try
        End If

        ' Create a new PDF document
        Dim document As PdfDocument = New PdfDocument()

        ' Create an empty page
        Dim page As PdfPage = document.AddPage()

        Dim font As XFont = New XFont("Arial", 9, XFontStyleEx.Regular)
        Dim font_info As XFont = New XFont("Arial", 7, XFontStyleEx.Regular)
        Dim font_info_azul As XFont = New XFont("Arial", 7, XFontStyleEx.Bold)
        Dim font_titulo As XFont = New XFont("Arial", 14, XFontStyleEx.Bold) 'titulo
        Dim font_titular As XFont = New XFont("Arial", 10, XFontStyleEx.Bold) 'usuarios
        Dim font_cliente As XFont = New XFont("Arial", 9, XFontStyleEx.Bold) 'usuarios
        page.Size = PageSize.Letter
        page.Orientation = PageOrientation.Portrait

        ' Get an XGraphics object for drawing
        Dim gfx As XGraphics = XGraphics.FromPdfPage(page)

        Dim pointY As Integer
        Dim pointX As Integer
        Dim Layout As XTextFormatter

        ' A separate file name per run, so an earlier form still open in img_temp is not overwritten.
        Dim Path As String = "C:\infoLanmeto\img_temp\Prueba" & Now.Ticks & ".pdf"
        ' Layout starts at the top as in CREAR, so the header and opening paragraphs land at the
        ' same positions.
        pointY = 0
        ' Draw the text
        Try
            Try
                Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                gfx.DrawImage(img, 1, pointY, 610, 110)

            Catch
                Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                gfx.DrawImage(img2, 1, pointY, 610, 110)
            End Try
        Catch ex As Exception
            MsgBox("Error imprimiendo firma:" & ex.ToString)
        End Try
        pointY = pointY + 110
        pointY = pointY + 15

        Dim rect As XRect = New XRect(pointX + 15, pointY, 585, 20)

        gfx.DrawString("DATOS DEL SOLICITANTE", font_titulo, XBrushes.Black, rect, XStringFormat.Center)
        pointY = pointY + 35
        gfx.DrawString("El/los Usuario/s interesan mediante el presente documento incorporarse y adherirse al Programa de fidelización de Mediterránea.", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("Zenbera, S.L. por lo que a tal efecto suscriben el mismo.", font, XBrushes.Black, 10, pointY)

        pointY = pointY + 20
        gfx.DrawString("Los Usuarios declaran que todos los datos reflejados en el presente Formulario de Adhesión son verdaderos, que conocen y aceptan", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("las Condiciones Generales del Programa y manifiesta su adhesión voluntaria a las mismas, constituyendo la firma de este documento", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("de declaración expresa del total conocimiento y aceptación de dichas condiciones, disponibles en las taquillas y oficinas de", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("Mediterránea Zenbera, S.L. o en www.mediterraneazenbera.example.", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 25

        Dim rect_perfi As XRect = New XRect(pointX + 15, pointY, 585, 20)

        gfx.DrawString("Perfiles de usuario", font_titulo, XBrushes.Black, rect_perfi, XStringFormat.Center)
        pointY = pointY + 25
        gfx.DrawString("Titular:", font_cliente, XBrushes.Black, 10, pointY)
        pointY = pointY + 15
        ' Holder values come from listclie's controls. Some names differ from altacliente's, e.g.
        ' nombre, apellidos, telefono and email.
        gfx.DrawString("Nombre: " & listclie.nombre.Text, font, XBrushes.Black, 15, pointY)
        pointY = pointY + 15
        gfx.DrawString("Apellido 1º: " & listclie.apellidos.Text, font, XBrushes.Black, 15, pointY)
        pointY = pointY + 15
        gfx.DrawString("Apellido 2º: " & listclie.apellidos2.Text, font, XBrushes.Black, 15, pointY)
        pointY = pointY + 15
        ' The extra identity line, plus the validity line below, make the holder block end at 475
        ' instead of 435.
        gfx.DrawString("Documento Identidad: " & listclie.DNI.Text, font, XBrushes.Black, 15, pointY)
        pointY = pointY + 15
        gfx.DrawString("Fecha de nacimiento: " & listclie.F_NACIMIENTO.Text, font, XBrushes.Black, 15, pointY)
        pointY = pointY + 15
        gfx.DrawString("Direccion: " & listclie.direccion.Text, font, XBrushes.Black, 15, pointY)
        pointY = pointY + 15
        gfx.DrawString("Municipio: " & listclie.municipio.Text & " - Codigo postal: " & listclie.cod_postal.Text, font, XBrushes.Black, 15, pointY)
        pointY = pointY + 15
        gfx.DrawString("Provincia : " & listclie.prov.Text, font, XBrushes.Black, 15, pointY)
        pointY = pointY + 15
        gfx.DrawString("Telefono : " & listclie.telefono.Text & " - Telefono 2º: " & listclie.telefonoalta2.Text, font, XBrushes.Black, 15, pointY)
        pointY = pointY + 15
        gfx.DrawString("Correo electrónico : " & listclie.email.Text, font, XBrushes.Black, 15, pointY)
        pointY = pointY + 15
        Select Case listclie.tip_resi.SelectedIndex
            Case 0
                gfx.DrawString("Condicion vigente residente : No ", font, XBrushes.Black, 15, pointY)
            Case 1
                gfx.DrawString("Condicion vigente residente : Baleares ", font, XBrushes.Black, 15, pointY)
            Case 2
                gfx.DrawString("Condicion vigente residente : Formentera ", font, XBrushes.Black, 15, pointY)
            Case 3
                gfx.DrawString("Condicion vigente residente : Formentera No comunitario ", font, XBrushes.Black, 15, pointY)
        End Select
        pointY = pointY + 15
        ' This line is the same literal text on every form; nothing from listclie feeds it.
        gfx.DrawString("Plazo vigencia del certificado de residente : xxx", font, XBrushes.Black, 15, pointY)
        pointY = pointY + 25

        ' Same close-open-retry pattern and DEPENDIENTES_TEMP truncate as in CREAR, run on dbCon3
        ' before the dependant query.
        If Not Form1.dbCon3 Is Nothing Then Form1.dbCon3.Close()
        Try
            Form1.dbCon3.Open()
        Catch
            Form1.Conexion()
            Form1.dbCon3.Open()
        End Try
        Dim sqlQuery3 As New MySql.Data.MySqlClient.MySqlCommand
        sqlQuery3.CommandText = "TRUNCATE DEPENDIENTES_TEMP"
        sqlQuery3.CommandType = CommandType.Text
        sqlQuery3.Connection = Form1.dbCon3

        sqlQuery3.ExecuteNonQuery()
        Form1.dbCon3.Close()

        If Not Form1.dbCon2 Is Nothing Then Form1.dbCon2.Close()
        Try
            Form1.dbCon2.Open()
        Catch
            Form1.Conexion()
            Form1.dbCon2.Open()
        End Try
        Dim sqlQuery2 As New MySql.Data.MySqlClient.MySqlCommand
        Dim reader2 As IDataReader


        sqlQuery2.Connection = Form1.dbCon2
        sqlQuery2.CommandText = "SELECT * FROM DEPENDIENTES where ID_USUARIO_TITULAR = @titular"
        ' Dependant links are looked up by listclie.ncod, bound as the @titular parameter.
        sqlQuery2.Parameters.AddWithValue("@titular", listclie.ncod.Text)

        Try
            reader2 = sqlQuery2.ExecuteReader()
        Catch ex As Exception
            Form1.Msg_temp(5, "Error ", ex.ToString, 2)
            Exit Sub
        End Try
        Dim dta As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim dts As DataSet

        While reader2.Read()
            Dim id_dependiente2 As String = (CType(reader2, IDataRecord)("ID_DEPENDIENTE"))
            Dim uso_pun_dependiente As String = (CType(reader2, IDataRecord)("USO_PUNTOS"))

            Dim sqlQuery As New MySql.Data.MySqlClient.MySqlCommand

            If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
            Try
                Form1.dbCon.Open()
            Catch
                Form1.Conexion()
                Form1.dbCon.Open()

            End Try

            Dim reader As IDataReader

            Dim sqlQuery4 As New MySql.Data.MySqlClient.MySqlCommand
            sqlQuery4.Connection = Form1.dbCon
            sqlQuery4.CommandText = "SELECT * FROM CLIENTES where id = @id"
            sqlQuery4.Parameters.AddWithValue("@id", id_dependiente2)
            Try
                reader = sqlQuery4.ExecuteReader()
            Catch ex As Exception
                Form1.Msg_temp(5, "Error ", ex.ToString, 2)
                Exit Sub
            End Try
            ' As in CREAR, this local keeps its value across passes of the outer loop, so profile
            ' numbers keep rising across dependants.
            Dim num_depend As Integer

            While reader.Read()
                ' Each dependant here adds 160 points: 25 plus nine 15-point lines, one more than
                ' in CREAR because of the dni column. The first profile therefore runs from 475 to
                ' 635.
                If pointY >= 650 Then
                    ' Create a new page
                    numpag = numpag + 1
                    Dim rectpie As XRect = New XRect(pointX + 15, 750, 585, 20)

                    gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie, XStringFormat.Center)
                    page = document.AddPage()
                    page.Size = PageSize.Letter
                    page.Orientation = PageOrientation.Portrait

                    ' Get an XGraphics object for drawing
                    gfx = XGraphics.FromPdfPage(page)
                    pointY = 1
                    Try
                        Try
                            Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                            gfx.DrawImage(img, 1, pointY, 610, 110)

                        Catch
                            Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                            gfx.DrawImage(img2, 1, pointY, 610, 110)
                        End Try
                    Catch ex As Exception
                        MsgBox("Error imprimiendo firma:" & ex.ToString)
                    End Try
                    pointY = pointY + 110

                End If
                num_depend = num_depend + 1
                If num_depend = 1 Then gfx.DrawString("Autorizado/s", font_cliente, XBrushes.Black, 10, pointY)
                pointY = pointY + 25

                gfx.DrawString("Perfil #" & num_depend, font_cliente, XBrushes.Black, 10, pointY)
                pointY = pointY + 15
                gfx.DrawString("Nombre: " & CType(reader, IDataRecord)("NOMBRE"), font, XBrushes.Black, 15, pointY)
                pointY = pointY + 15
                gfx.DrawString("Apellido 1º: " & CType(reader, IDataRecord)("APELLIDOS"), font, XBrushes.Black, 15, pointY)
                pointY = pointY + 15
                gfx.DrawString("Apellido 2º: " & CType(reader, IDataRecord)("APELLIDOS_2"), font, XBrushes.Black, 15, pointY)
                pointY = pointY + 15
                ' Reads the dependant's "dni" column from the CLIENTES row, the only field CREAR
                ' does not print.
                gfx.DrawString("Documento Identidad: " & CType(reader, IDataRecord)("dni"), font, XBrushes.Black, 15, pointY)
                pointY = pointY + 15
                gfx.DrawString("Fecha de nacimiento: " & CType(reader, IDataRecord)("FECHA_NACIMIENTO"), font, XBrushes.Black, 15, pointY)
                pointY = pointY + 15
                gfx.DrawString("Direccion: " & CType(reader, IDataRecord)("Direccion"), font, XBrushes.Black, 15, pointY)
                pointY = pointY + 15
                gfx.DrawString("Municipio: " & CType(reader, IDataRecord)("municipio") & " - Codigo postal: " & CType(reader, IDataRecord)("COD_POSTAL"), font, XBrushes.Black, 15, pointY)
                pointY = pointY + 15
                gfx.DrawString("Provincia : " & CType(reader, IDataRecord)("provincia"), font, XBrushes.Black, 15, pointY)
                pointY = pointY + 15


            End While

            reader.Close()
            reader = Nothing


            Form1.dbCon.Close()
        End While
        reader2.Close()
        reader2 = Nothing

        Form1.dbCon2.Close()

        If pointY >= 650 Then
            ' Create a new page
            numpag = numpag + 1
            Dim rectpie As XRect = New XRect(pointX + 15, 750, 585, 20)

            gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie, XStringFormat.Center)
            page = document.AddPage()
            page.Size = PageSize.Letter
            page.Orientation = PageOrientation.Portrait

            ' Get an XGraphics object for drawing
            gfx = XGraphics.FromPdfPage(page)
            pointY = 1
            Try
                Try
                    Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img, 1, pointY, 610, 110)

                Catch
                    Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img2, 1, pointY, 610, 110)
                End Try
            Catch ex As Exception
                MsgBox("Error imprimiendo firma:" & ex.ToString)
            End Try
            pointY = pointY + 110
        End If
        Dim rect_documen As XRect = New XRect(pointX + 15, pointY, 585, 20)

        gfx.DrawString("Documentos adjuntados", font_titulo, XBrushes.Black, rect_documen, XStringFormat.Center)
        pointY = pointY + 25
        gfx.DrawString("Titular:", font_cliente, XBrushes.Black, 10, pointY)
        ' listclie.num_doc and n_doc are read the same way as altacliente's in CREAR: num_doc
        ' entries starting at index 0.
        Dim nume As Integer = listclie.num_doc
        For n As Integer = 1 To nume
            pointY = pointY + 15
            gfx.DrawString(listclie.n_doc(n - 1), font_cliente, XBrushes.Black, 10, pointY)

        Next
        pointY = pointY + 25
        If pointY >= 650 Then
            ' Create a new page
            numpag = numpag + 1
            Dim rectpie As XRect = New XRect(pointX + 15, 750, 585, 20)

            gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie, XStringFormat.Center)
            page = document.AddPage()
            page.Size = PageSize.Letter
            page.Orientation = PageOrientation.Portrait

            ' Get an XGraphics object for drawing
            gfx = XGraphics.FromPdfPage(page)
            pointY = 1
            Try
                Try
                    Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img, 1, pointY, 610, 110)

                Catch
                    Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img2, 1, pointY, 610, 110)
                End Try
            Catch ex As Exception
                MsgBox("Error imprimiendo firma:" & ex.ToString)
            End Try
            pointY = pointY + 110
        End If

        Dim rect_metodo As XRect = New XRect(pointX + 15, pointY, 585, 20)

        gfx.DrawString("Metodo de embarque autorizado", font_titulo, XBrushes.Black, rect_metodo, XStringFormat.Center)
        pointY = pointY + 25
        gfx.DrawString("Titular:", font_cliente, XBrushes.Black, 10, pointY)
        If listclie.permi_dni.Checked = True Then
            pointY = pointY + 15
            gfx.DrawString(listclie.tip_doc_dni.Text, font_cliente, XBrushes.Black, 10, pointY)
        End If
        If listclie.ntarjeta.Text <> "" And listclie.permi_tarj.Checked = True Then
            pointY = pointY + 15
            gfx.DrawString("Tarjeta Mediterranea zenbera", font_cliente, XBrushes.Black, 10, pointY)
        End If
        ' The fingerprint line needs both a non-empty Huella_FIR and the ticked box, matching
        ' CREAR's rule.
        If listclie.Huella_FIR <> "" And listclie.permi_huella.Checked = True Then
            pointY = pointY + 15
            gfx.DrawString("Huella dactilar", font_cliente, XBrushes.Black, 10, pointY)
        End If

        pointY = pointY + 25
        If pointY >= 650 Then
            ' Create a new page
            numpag = numpag + 1
            Dim rectpie As XRect = New XRect(pointX + 15, 750, 585, 20)

            gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie, XStringFormat.Center)
            page = document.AddPage()
            page.Size = PageSize.Letter
            page.Orientation = PageOrientation.Portrait

            ' Get an XGraphics object for drawing
            gfx = XGraphics.FromPdfPage(page)
            pointY = 1
            Try
                Try
                    Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img, 1, pointY, 610, 110)

                Catch
                    Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img2, 1, pointY, 610, 110)
                End Try
            Catch ex As Exception
                MsgBox("Error imprimiendo firma:" & ex.ToString)
            End Try
            pointY = pointY + 110
        End If

        Dim rect_metodo_pag As XRect = New XRect(pointX + 15, pointY, 585, 20)

        gfx.DrawString("Metodo de pago", font_titulo, XBrushes.Black, rect_metodo_pag, XStringFormat.Center)
        pointY = pointY + 30
        gfx.DrawString("Por la presente el Titular autoriza a Mediterránea Zenbera, S.L., para abrir una cuenta de transporte a su nombre y cargar contra", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("la tarjeta aquí especificada, de la cual es titular, cualquier gasto motivado por los servicios de transporte contratados, ya sea ", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("como medio de pago directo o para llevar a cabo la carga/recarga en la cuantía que se desee así como garantía de dichas operaciones,", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("sin que sea precisa firma autorizada en la boleta electrónica por el Terminal de pago o en el formulario UATP debidamente cumplimentado.", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 20
        If pointY >= 650 Then
            ' Create a new page
            numpag = numpag + 1
            Dim rectpie As XRect = New XRect(pointX + 15, 750, 585, 20)

            gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie, XStringFormat.Center)
            page = document.AddPage()
            page.Size = PageSize.Letter
            page.Orientation = PageOrientation.Portrait

            ' Get an XGraphics object for drawing
            gfx = XGraphics.FromPdfPage(page)
            pointY = 1
            Try
                Try
                    Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img, 1, pointY, 610, 110)

                Catch
                    Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img2, 1, pointY, 610, 110)
                End Try
            Catch ex As Exception
                MsgBox("Error imprimiendo firma:" & ex.ToString)
            End Try
            pointY = pointY + 110
        End If
        gfx.DrawString("Puede cambiar su Método de pago visitando el sitio web de Mediterránea Zenbera, S.L. y haciendo clic en el enlace disponible. ", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 20
        gfx.DrawString("Si el pago no se configura correctamente, debido a caducidad, insuficiencia de fondos, o por alguna otra razón, y no cambia su Método", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("de pago o cancela su cuenta, Mediterránea Zenbera, S.L. podrá suspender su acceso al servicio hasta que obtenga un Método de pago válido.", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("Cuando actualice su Método de pago, autoriza a Mediterránea Zenbera, S.L. continuar facturando al Método de pago actualizado y seguirá", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("siendo responsable de cualquier cantidad no cobrada.", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 20
        If pointY >= 650 Then
            ' Create a new page
            numpag = numpag + 1
            Dim rectpie As XRect = New XRect(pointX + 15, 750, 585, 20)

            gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie, XStringFormat.Center)
            page = document.AddPage()
            page.Size = PageSize.Letter
            page.Orientation = PageOrientation.Portrait

            ' Get an XGraphics object for drawing
            gfx = XGraphics.FromPdfPage(page)
            pointY = 1
            Try
                Try
                    Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img, 1, pointY, 610, 110)

                Catch
                    Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img2, 1, pointY, 610, 110)
                End Try
            Catch ex As Exception
                MsgBox("Error imprimiendo firma:" & ex.ToString)
            End Try
            pointY = pointY + 110
        End If
        gfx.DrawString("Tarjeta de credito:", font_cliente, XBrushes.Black, 10, pointY)
        pointY = pointY + 15
        gfx.DrawString("Titular: " & listclie.TIT_TARJ.Text, font, XBrushes.Black, 10, pointY)
        pointY = pointY + 15
        ' The card number is masked the same way as in CREAR, keeping at most its last four
        ' characters.
        gfx.DrawString("Numero: " & EnmascararTarjeta(listclie.N_TARJ.Text), font, XBrushes.Black, 10, pointY)
        pointY = pointY + 15
        gfx.DrawString("Fecha de expiración (mm/aa): " & listclie.CAD_TARJ_M.Text & "/" & listclie.CAD_TARJ_A.Text, font, XBrushes.Black, 10, pointY)
        pointY = pointY + 15
        gfx.DrawString("CSV: ***", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 15
        If pointY >= 650 Then
            ' Create a new page
            numpag = numpag + 1
            Dim rectpie As XRect = New XRect(pointX + 15, 750, 585, 20)

            gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie, XStringFormat.Center)
            page = document.AddPage()
            page.Size = PageSize.Letter
            page.Orientation = PageOrientation.Portrait

            ' Get an XGraphics object for drawing
            gfx = XGraphics.FromPdfPage(page)
            pointY = 1
            Try
                Try
                    Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img, 1, pointY, 610, 110)

                Catch
                    Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img2, 1, pointY, 610, 110)
                End Try
            Catch ex As Exception
                MsgBox("Error imprimiendo firma:" & ex.ToString)
            End Try
            pointY = pointY + 110
        End If

        gfx.DrawString("El/los Usuario/s MANIFIESTAN su deseo de pertenecer al Programa de fidelización de Mediterránea Zenbera, S.L. y autorizan a que los", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("datos personales recogidos serán incorporados y tratados en los ficheros denominados USUARIO y TARJETA, cuya finalidad es la gestión", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("del soporte de títulos de transporte basado en la tecnología del Programa de fidelización de Mediterránea Zenbera, S.L. y para facilitar", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("información acerca de la promoción del transporte y sobre las incidencias en el mismo. Los datos incorporados al fichero no serán cedidos,", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString(" salvo en los casos previstos en la Ley.", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 25
        If pointY >= 650 Then
            ' Create a new page
            numpag = numpag + 1
            Dim rectpie As XRect = New XRect(pointX + 15, 750, 585, 20)

            gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie, XStringFormat.Center)
            page = document.AddPage()
            page.Size = PageSize.Letter
            page.Orientation = PageOrientation.Portrait

            ' Get an XGraphics object for drawing
            gfx = XGraphics.FromPdfPage(page)
            pointY = 1
            Try
                Try
                    Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img, 1, pointY, 610, 110)

                Catch
                    Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img2, 1, pointY, 610, 110)
                End Try
            Catch ex As Exception
                MsgBox("Error imprimiendo firma:" & ex.ToString)
            End Try
            pointY = pointY + 110
        End If

        gfx.DrawString("El responsable del fichero es Mediterránea Zenbera, S.L., y la dirección donde el interesado podrá ejercer los derechos de acceso,", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("rectificación, cancelación y oposición ante el mismo es en " & Form1.Local.Text & ", de todo lo cual se informa en cumplimiento del artículo 5", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 10
        gfx.DrawString("de la Ley Orgánica 15/1999, de 13 de diciembre, de Protección de Datos de Carácter Personal.", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 25


        gfx.DrawString("En " & Form1.Local.Text & ",", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 25
        If pointY >= 650 Then
            ' Create a new page
            numpag = numpag + 1
            Dim rectpie As XRect = New XRect(pointX + 15, 750, 585, 20)

            gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie, XStringFormat.Center)
            page = document.AddPage()
            page.Size = PageSize.Letter
            page.Orientation = PageOrientation.Portrait

            ' Get an XGraphics object for drawing
            gfx = XGraphics.FromPdfPage(page)
            pointY = 1
            Try
                Try
                    Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img, 1, pointY, 610, 110)

                Catch
                    Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img2, 1, pointY, 610, 110)
                End Try
            Catch ex As Exception
                MsgBox("Error imprimiendo firma:" & ex.ToString)
            End Try
            pointY = pointY + 110
        End If
        ' Each consent checkbox prints exactly one of its two sentences, so either choice is
        ' recorded.
        If listclie.AC_GE_CE.Checked = True Then
            gfx.DrawString("Acepto que Mediterranea Zenbera gestione mis certificados", font_cliente, XBrushes.Black, 10, pointY)
            pointY = pointY + 15
        Else
            gfx.DrawString("No acepto que Mediterranea Zenbera gestione mis certificados", font_cliente, XBrushes.Black, 10, pointY)
            pointY = pointY + 15

        End If
        If listclie.AC_PB.Checked = True Then
            gfx.DrawString("Acepto recibir publicidad", font_cliente, XBrushes.Black, 10, pointY)
            pointY = pointY + 15
        Else
            gfx.DrawString("No acepto recibir publicidad", font_cliente, XBrushes.Black, 10, pointY)
            pointY = pointY + 15

        End If
        gfx.DrawString("Firmado.", font, XBrushes.Black, 10, pointY)
        pointY = pointY + 25
        gfx.DrawString("El titular: " & listclie.nombre.Text & " " & listclie.apellidos.Text & " " & listclie.apellidos2.Text, font, XBrushes.Black, 10, pointY)
        pointY = pointY + 25
        'leemos imagen de firma y la pintamos
        If My.Settings.usar_firma = True Then
            Try
                ' Uses the nombre_img set at the start of this method, so the PNG drawn is the one
                ' captured in this run when usar_firma is on.
                Dim img_firma As XImage = XImage.FromFile("c:\infodTPV2\firmas\" & MainWindow.nombre_img)
                gfx.DrawImage(img_firma, 50, pointY, 200, 80)
            Catch ex As Exception
                MsgBox("Error imprimiendo firma:" & ex.ToString)
            End Try
        End If
        pointY = pointY + 105
        If pointY >= 650 Then
            ' Create a new page
            numpag = numpag + 1
            Dim rectpie As XRect = New XRect(pointX + 15, 750, 585, 20)

            gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie, XStringFormat.Center)
            page = document.AddPage()
            page.Size = PageSize.Letter
            page.Orientation = PageOrientation.Portrait

            ' Get an XGraphics object for drawing
            gfx = XGraphics.FromPdfPage(page)
            pointY = 1
            Try
                Try
                    Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img, 1, pointY, 610, 110)

                Catch
                    Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img2, 1, pointY, 610, 110)
                End Try
            Catch ex As Exception
                MsgBox("Error imprimiendo firma:" & ex.ToString)
            End Try
            pointY = pointY + 110
        End If
        Dim rect_condi As XRect = New XRect(pointX + 15, pointY, 585, 20)
        gfx.DrawString("Condiciones Generales del Programa de fidelizacion de Mediterranea Zenbera, S.L.", font_info_azul, XBrushes.Black, rect_condi, XStringFormat.Center)
        pointY = pointY + 25
        gfx.DrawString("El Programa de fidelización de Mediterránea Zenbera, S.L. constituye una aportación de MP al conjunto de la tecnología desarrollada por la compañía, capaz de integrar el sistema tarifario", font_info, XBrushes.Black, 10, pointY)
        pointY = pointY + 8
        gfx.DrawString("establecido por MP, y cuyas principales contribuciones son una mejora en la accesibilidad al transporte de pasajeros y una mayor facilidad y calidad en el tratamiento de los datos de ", font_info, XBrushes.Black, 10, pointY)
        pointY = pointY + 8
        gfx.DrawString("explotación, al tiempo que favorece el control del fraude.", font_info, XBrushes.Black, 10, pointY)
        pointY = pointY + 15
        gfx.DrawString("Este nuevo sistema constituido por una tarjeta virtual multisoporte, recargable y multipersonal que servirá como medio autorizado soporte para abonar los títulos de transporte no  personales", font_info, XBrushes.Black, 10, pointY)
        pointY = pointY + 8
        gfx.DrawString("-como tarjeta monedero o medio de pago- conforme a sus condiciones de uso. (Contrato general de transporte)", font_info, XBrushes.Black, 10, pointY)
        If pointY >= 650 Then
            ' Create a new page
            numpag = numpag + 1
            Dim rectpie As XRect = New XRect(pointX + 15, 750, 585, 20)

            gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie, XStringFormat.Center)
            page = document.AddPage()
            page.Size = PageSize.Letter
            page.Orientation = PageOrientation.Portrait

            ' Get an XGraphics object for drawing
            gfx = XGraphics.FromPdfPage(page)
            pointY = 1
            Try
                Try
                    Dim img As XImage = XImage.FromFile(Form1.AppPath & "\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img, 1, pointY, 610, 110)

                Catch
                    Dim img2 As XImage = XImage.FromFile("c:\Program Files (x86)\Velnenix Biometria\D-TPV 2\resources\2018-07-02_1059.png")
                    gfx.DrawImage(img2, 1, pointY, 610, 110)
                End Try
            Catch ex As Exception
                MsgBox("Error imprimiendo firma:" & ex.ToString)
            End Try
            pointY = pointY + 110
        End If

        ' The final footer is at y 710, 40 points higher than the 750 used by every break footer,
        ' and no spare page is added before saving.
        numpag = numpag + 1
        Dim rectpie_f As XRect = New XRect(pointX + 15, 710, 585, 20)

        gfx.DrawString("Mediterranea Zenbera S.L. - C.I.F:B00000000 - Inscrita en el R.M. de Ibiza - 0/0/000 - Página " & numpag, font, XBrushes.Black, rectpie_f, XStringFormat.Center)

        'relizo copia en disco duro

        Try
            ' Save errors are ignored here too; the upload and Process.Start use the path
            ' regardless.
            document.Save(Path)
        Catch ex As Exception
        End Try


        Dim array(3) As Double

        array(0) = 1.5 ' centro de pagina horizontal
        array(1) = 2 ' centro de pagina vertical
        array(2) = 100 ' centro de texto horizontal
        array(3) = 8 ' centro de texto vertical


        Dim dtStringAnyo As String = Now.Year
        Dim dtStringMes As String = Now.Month
        Dim dtStringdia As String = Now.Day
        Dim dtStringhora As String = Now.Hour
        Dim dtStringmin As String = Now.Minute
        Dim dtStringseg As String = Now.Second
        If Len(dtStringMes) < 2 Then dtStringMes = "0" & dtStringMes
        If Len(dtStringdia) < 2 Then dtStringdia = "0" & dtStringdia
        If Len(dtStringhora) < 2 Then dtStringhora = "0" & dtStringhora
        If Len(dtStringmin) < 2 Then dtStringmin = "0" & dtStringmin
        If Len(dtStringseg) < 2 Then dtStringseg = "0" & dtStringseg
        ' Unlike CREAR_dni_pdf there is no fallback between forms: the key always takes
        ' listclie.DNI.
        Dim cadena As String = dtStringAnyo & dtStringMes & dtStringdia & dtStringhora & dtStringmin & dtStringseg & listclie.DNI.Text
        cadena = Replace(cadena, "/", "")
        cadena = Replace(cadena, "\", "")
        cadena = Replace(cadena, "-", "")
        cadena = Replace(cadena, ":", "")
        cadena = Replace(cadena, " ", "")
        cadena = Replace(cadena, ".", "")
        While Len(cadena) < 40
            cadena = cadena & "0"
        End While
        'subimos a amazon s3 pdf
        If My.Settings.np = "1" Then

            ' The key is kept on listclie.nom_hoja_alta_s3, then UploadObject gets the "mp-altas"
            ' bucket name, the path and key plus ".pdf" before Main runs.
            listclie.nom_hoja_alta_s3 = cadena
            UploadObject.bucketName = "mp-altas"
            UploadObject.filePath = Path
            UploadObject.keyName = cadena & ".pdf"

            UploadObject.Main()
        End If

        'abrimos pdf
        Process.Start(Path)
    End Sub
    ''' <summary>
    ''' Opens FileName, draws Texto as an outlined path beneath the existing content of every page,
    ''' and saves back over the same file. rotacion must hold at least four divisors: index 0 and 1
    ''' place the rotation centre, and index 2 and 3 shift the text back after rotating.
    ''' </summary>
    Public Sub PoneMarcaAgua(ByVal FileName As String, ByVal Texto As String, ByVal rotacion() As Double)


        Dim TextoMarcaAgua As String = Texto
        ' 75-point italic Times. The same size and style are passed again when the text is added
        ' to the path below.
        Dim FuenteMarcaAgua As XFont = New XFont("Times", 75, XFontStyleEx.Italic)

        ' PdfReader.Open with only a path opens the document in modify mode, which the final Save
        ' on the same file needs.
        Dim doc As PdfDocument = PdfReader.Open(FileName)

        ' Iterate pages
        Dim count As Integer = doc.Pages.Count

        ' Make sure the document is updated to PDF14
        If doc.Version < 14 Then
            ' Raises the file version to 14 when lower, because the semi-transparent pen used
            ' below needs PDF 1.4 transparency.
            doc.Version = 14
        End If

        ' For each page an XGraphics is created with XGraphicsPdfPageOptions.Prepend, so the
        ' watermark is drawn before, and therefore beneath, the page's own content.
        For idx As Integer = 0 To count - 1
            ' Get the page from the external document...
            Dim page_als_Überlagerung As PdfPage = doc.Pages(idx)

            ' ...and create an XGraphics object
            Dim gfx As XGraphics = XGraphics.FromPdfPage(page_als_Überlagerung, XGraphicsPdfPageOptions.Prepend)

            ' Find pos and size in page
            Dim sz As XSize = gfx.MeasureString(TextoMarcaAgua, FuenteMarcaAgua)

            ' Create a string center and the rotation in the middel
            gfx.TranslateTransform(gfx.PageSize.Width / rotacion(0), gfx.PageSize.Height / rotacion(1))
            ' The angle is the page diagonal's slope turned into degrees and negated. On Letter,
            ' atan(792 / 612) is about 52.3 degrees, so the text runs from lower left towards
            ' upper right.
            gfx.RotateTransform(-Math.Atan(gfx.PageSize.Height / gfx.PageSize.Width) * 180 / Math.PI)
            ' Example with divisors 1.5, 2, 100 and 8 on Letter: the origin first moves to (408,
            ' 396), rotates there, then moves back by (6.12, 99) along the rotated axes.
            gfx.TranslateTransform(-gfx.PageSize.Width / rotacion(2), -gfx.PageSize.Height / rotacion(3))

            ' Now create the text as path contour
            Dim gp As XGraphicsPath = New XGraphicsPath()
            ' The text becomes a path outline that is stroked with a 2-point pen of alpha 128 out
            ' of 255, roughly half transparent. Nothing fills the path, so only the letter
            ' outlines show.
            gp.AddString(TextoMarcaAgua, FuenteMarcaAgua.FontFamily,
            XFontStyleEx.Italic, 75, New XPoint((page_als_Überlagerung.Width.Centimeter - sz.Width) / 2, (page_als_Überlagerung.Height.Centimeter - sz.Height) / 2), XStringFormat.Default)

            ' Complete contour with a semitransparent pen
            Dim pen As XPen = New XPen(XColor.FromArgb(128, 255, 150, 150), 2)

            ' and draw it
            gfx.DrawPath(pen, gp)


        Next
        'Guarda el Documento Con Marca de Agua
        doc.Save(FileName)
    End Sub
End Class
