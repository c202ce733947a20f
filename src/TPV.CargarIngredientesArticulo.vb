' Loads one article row by ID from the MySQL ARTICULOS table into the form's ingredient and lot
' fields, reopening the shared Form1 connection and closing it afterwards.
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Management
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    Public Sub cargar_Datos_ing_Art(ByVal id As String)
        ' An empty id returns at once and leaves the previous field values unchanged.
        If id = "" Then
            Return
        End If
        Dim conex As Boolean = True
        ' Closing first lets Open run even when the connection was left open.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox(ex.Message.ToString)
            Form1.gestion_de_error(ex.Message.ToString)
            ' If the connection fails to open, the error is shown and logged, and no query runs.
            conex = False
        End Try
        If Not conex Then
            Return
        End If
        Dim Command As New MySqlCommand
        Dim Reader2 As IDataReader
        Command.Connection = Form1.dbCon
        Command.CommandText = "SELECT * FROM `ARTICULOS` WHERE `ID`=@id;"
        Command.Parameters.AddWithValue("@id", id)
        Command.CommandType = CommandType.Text
        Reader2 = Nothing
        Try
            Reader2 = Command.ExecuteReader
            ' If several rows match, the last row read wins; if none match, the fields keep their
            ' old values.
            While Reader2.Read

                id_ing = Reader2("ingrediente")
                cant_ing = Reader2("cant_ingrediente")
                mr_Art_lot = Reader2("mr")
                dr_Art_lot = Reader2("dr")
            End While
        Finally
            ' This runs even when a column read throws, so the reader and the connection are
            ' always closed.
            If Reader2 IsNot Nothing Then
                Reader2.Close()
            End If
            Reader2 = Nothing
            Form1.dbCon.Close()
        End Try
    End Sub

End Class
