''' <summary>
''' Displays signature details in a dialog: each field a caller sets before ShowDialog fills its
''' label with a caption, and any set field grows the form from 296 to 442 pixels tall.
''' </summary>
Public Class SignView

    ''' <summary>
    ''' Nothing means not supplied, so that label keeps its current text and does not count toward
    ''' the taller layout.
    ''' </summary>
    Friend m_strTimestamp As String = Nothing
    Friend m_strSerial As String = Nothing
    Friend m_strKey As String = Nothing
    Friend m_strFirmware As String = Nothing
    Friend m_strHash1 As String = Nothing
    Friend m_strHash2 As String = Nothing

    Public Overloads Sub ShowDialog()

        Dim height As Integer = 296

        If m_strTimestamp IsNot Nothing Then
            LabelTimestamp.Text = "Timestamp: " & m_strTimestamp
            height = 442
        End If

        If m_strSerial IsNot Nothing Then
            LabelSerial.Text = "Pad Serial: " & m_strSerial
            height = 442
        End If

        If m_strKey IsNot Nothing Then
            LabelKey.Text = "Signing Key: " & m_strKey
            height = 442
        End If

        If m_strFirmware IsNot Nothing Then
            LabelFirmware.Text = "Pad Firmware: " & m_strFirmware
            height = 442
        End If

        If m_strHash1 IsNot Nothing Then
            ' Hashes go on the line below their caption.
            LabelHash1.Text = "Hash 1:" & vbNewLine & m_strHash1
            height = 442
        End If

        If m_strHash2 IsNot Nothing Then
            LabelHash2.Text = "Hash 2:" & vbNewLine & m_strHash2
            height = 442
        End If

        Me.Height = height
        MyBase.ShowDialog()

    End Sub

End Class
