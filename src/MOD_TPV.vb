' Loads one TPV row by its ID into the form's controls on the first timer tick, and on save checks
' the description before handing persistence to Form1. Both paths use the connection shared
' through Form1.dbCon, which loading closes, reopens and closes again.
Imports System.Data.SqlClient
imports MySql.Data.MySqlClient
Imports System.IO.IsolatedStorage
Public Class MOD_TPV

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.Hide()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Loads using the ID already placed in cod_tpv, then disables the timer so the load runs
        ' only once.
        cargar_datos(cod_tpv.Text)
        Timer1.Enabled = False
    End Sub
    Sub cargar_datos(id As String)

        ' Closing first lets Open start from a closed state whatever an earlier caller left open.
        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If

        Form1.dbCon.Open()
        Dim cmd As New MySqlCommand
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `TPV` WHERE `ID`=@id;"
        cmd.Parameters.AddWithValue("@id", id)
        cmd.CommandType = CommandType.Text
        Dim reader As IDataReader
        Try
            reader = cmd.ExecuteReader()
            ' Each row read overwrites the same controls, so if several rows match, the last one's
            ' values stay.
            While reader.Read

                Try
                    ' The empty catch leaves the field unchanged when the column is missing or
                    ' can't be converted.
                    eur_punt.Text = reader("euros_punto")
                Catch ex As Exception

                End Try

                Try
                    Dim E_S_bolsa As String = reader("es_Servidor_bolsa")
                    Dim U_bolsa As String = reader("usa_bolsa")
                    ' The flags are compared as text, so only "1" checks the box and any other
                    ' value clears it.
                    If E_S_bolsa = "1" Then
                        es_serv_bolsa.Checked = True
                    Else
                        es_serv_bolsa.Checked = False
                    End If

                    If U_bolsa = "1" Then
                        Es_tpv_usa_bolsa.Checked = True
                    Else
                        Es_tpv_usa_bolsa.Checked = False
                    End If
                Catch ex As Exception

                End Try

                Try
                    cod_tpv.Text = reader("ID")
                    ' Val turns N_Local into the combo index, so "2" selects the third item.
                    local.SelectedIndex = Val(reader("N_Local"))
                    descripcion.Text = reader("descripcion")
                Catch ex As Exception
                    ' Exit Sub skips the final Close, so the reader and connection are closed here
                    ' first.
                    MessageBox.Show(ex.Message)
                    Form1.gestion_de_error(ex.Message.ToString)
                    reader.Close()
                    Form1.dbCon.Close()
                    Exit Sub
                End Try

            End While
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Form1.gestion_de_error(ex.Message.ToString)
        End Try
        Form1.dbCon.Close()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If descripcion.Text = "" Then
            ' The message language follows the setting, and unknown values fall back to Spanish.
            Select Case My.Settings.idioma
                Case Is = "1"
                    MsgBox("Introduzca Descripcion de la TPV, por favor")
                Case Is = "2"
                    MsgBox("Entrez Description du POS, s'il vous plaît")
                Case Is = "3"
                    MsgBox("Enter Description of the POS, please")
                Case Else
                    MsgBox("Introduzca Descripcion de la TPV, por favor")
            End Select
            Exit Sub
        End If
        ' An empty euros-per-point becomes "0" before Form1 saves.
        If eur_punt.Text = "" Then eur_punt.Text = "0"
        Form1.guardardseccion()

        Me.Hide()
        Form1.showgrid3()
    End Sub

    Private Sub MOD_TPV_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
