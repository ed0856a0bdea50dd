''' <summary>
''' Edits a text file whose path is held in the window title. Refresh reloads the file and save
''' overwrites it. The isChanged flag tracks unsaved edits, so closing asks for confirmation.
''' </summary>
Public Class frmView

    Public isChanged As Boolean = False

    Private Sub Close_Click(sender As Object, e As EventArgs) Handles dClose.Click, mnuFile_Close.Click
        Me.Close()
    End Sub

    Private Sub Save_Click(sender As Object, e As EventArgs) Handles dSave.Click, mnuFile_Save.Click
        ' Lines are rejoined with CRLF, and the file is overwritten rather than appended to.
        My.Computer.FileSystem.WriteAllText(Me.Text, Join(dText.Lines, vbCrLf), False)
        isChanged = False
    End Sub

    Private Sub Refresh_Click(sender As Object, e As EventArgs) Handles dRefresh.Click, mnuFile_Refresh.Click
        dText.Text = My.Computer.FileSystem.ReadAllText(Me.Text)
        ' The flag is cleared after loading, because setting the text above raises TextChanged and
        ' marks it changed.
        isChanged = False
    End Sub

    Private Sub dText_TextChanged(sender As Object, e As EventArgs) Handles dText.TextChanged
        isChanged = True
    End Sub

    Private Sub frmView_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If isChanged Then
            If MsgBox("変更が保存されていませんがこのまま閉じますか？", vbOKCancel + vbQuestion) = vbCancel Then
                e.Cancel = True
            End If
        End If
    End Sub

End Class
