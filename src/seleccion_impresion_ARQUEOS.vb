''' <summary>
''' Reprints cash-count records, either the single ID typed in id_Arq or every row of
''' ARQUEOS.DataGrid4 when checkbox1 is checked. Button4_Click picks the IDs and passes each one to
''' imprimir_ark. For each ID, imprimir_ark looks up the location, terminal and session through
''' Form1 and shows them on this form. It then calls one of two Form1 routines before
''' TPV.Imprimir_arqueo_re prints.
''' </summary>
Public Class seleccion_impresion_ARQUEOS
    Public _nsesion As String
    Private Sub Label8_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Panel1_DoubleClick(sender As Object, e As EventArgs) Handles Panel1.DoubleClick

    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        If ARQUEOS.DataGrid4.RowCount < 0 Then Exit Sub
        Dim comi As String


        Dim ii As Integer
        comi = "'"

        ' An ID of "0" with the bulk option off means nothing was chosen. The message language
        ' follows My.Settings.idioma, and any unmatched value gets the Spanish text.
        If id_Arq.Text = "0" And checkbox1.Checked = False Then
            Select Case My.Settings.idioma

                Case "1"
                    MsgBox("Por favor introduzca el ID de Arqueo que desea reimprimir, o marque 'Imprimir Todos los de la busqueda'")
                Case "2"
                    MsgBox("S'il vous plaît entrez le numéro de session que vous voulez réimprimer, ou sélectionnez« Imprimer tout la recherche pour '")
                Case "3"
                    MsgBox("Please enter the number of session you want to reprint, or select 'Print All search for'")
                Case Else
                    MsgBox("Por favor introduzca el Nº de sesion que desea reimprimir, o marque 'Imprimir Todos los de la busqueda'")
            End Select
            Exit Sub
        End If
        If checkbox1.Checked = False Then
            imprimir_ark(id_Arq.Text)
        Else
            ' Rows are printed in grid order, and id_Arq is overwritten with each row's "id" as it
            ' goes.
            For y As Integer = 0 To (ARQUEOS.DataGrid4.RowCount - 1)
                id_Arq.Text = ARQUEOS.DataGrid4.Rows(y).Cells("id").Value

                imprimir_ark(ARQUEOS.DataGrid4.Rows(y).Cells("id").Value)
            Next
        End If
        sesion_arqueo.Text = "0"

    End Sub
    Sub imprimir_ark(ByVal id As String)
        Dim TPV_arq As String
        Dim loc_arq As String
        Dim loc_desc As String
        Dim sesion_arq As String
        Dim num_tr As Integer
        ' The ticket count chosen here decides below which Form1 routine prepares the data.
        num_tr = Form1.num_TICKETS(id)
        ' When nom_loc_arq is "1", the location description is also looked up and displayed.
        If My.Settings.nom_loc_arq <> "1" Then

            loc_arq = Form1.loc_arq(id)
        Else
            loc_arq = Form1.loc_arq(id)
            loc_desc = Form1.loc_desc(loc_arq)
            desc_local.Text = loc_desc
        End If
        ellocal_.Text = loc_arq
        TPV_arq = Form1.TPV_arq(id)
        latpv_.Text = TPV_arq
        sesion_arq = Form1.sesion_arq(id)
        Dim id_arqass As String
        sesion_arqueo.Text = sesion_arq
        ' If the lookup throws, TPV's id_arq_man falls back to "0" and printing goes ahead.
        Try
            id_arqass = Form1.TPV_id_arq_man(id)
            TPV.id_arq_man.Text = id_arqass
        Catch ex As Exception
            TPV.id_arq_man.Text = "0"
        End Try
        ' With zero tickets only the ID is passed on; otherwise the session, location and terminal
        ' are passed.
        If num_tr = 0 Then
            Form1.reimprimir_arq_a_mano(id)

        Else

            Form1.sacar_totales_re(sesion_arq, loc_arq, TPV_arq)
        End If
        _nsesion = sesion_arq
        TPV.Imprimir_arqueo_re()


    End Sub

    Private Sub sesion_arqueo_Click(sender As Object, e As EventArgs) Handles sesion_arqueo.Click

        entrdat.entdatos(sesion_arqueo, Me, 0)
    End Sub

    Private Sub seleccion_impresion_ARQUEOS_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub
End Class
