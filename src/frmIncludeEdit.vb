Public Class frmIncludeEdit

    Public isChanged As Boolean = False

    Private Sub frmIncludeEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The editor takes the main text box's font, colours and tab stops, as the viewer does.
        dText.Font = frmMain.dText.Font
        dText.ForeColor = frmMain.dText.ForeColor
        dText.BackColor = frmMain.dText.BackColor
        Call P_SetTab(dText, TabPos)

        dFileName.Items.Clear()
        For Each tFile As String In IO.Directory.GetFiles(IncludePath)
            dFileName.Items.Add(IO.Path.GetFileName(tFile))
        Next
    End Sub

    Private Sub dFileName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles dFileName.SelectedIndexChanged
        dText.Text = My.Computer.FileSystem.ReadAllText(IO.Path.Combine(IncludePath, dFileName.Text))
        isChanged = False
    End Sub

    ''' <summary>
    ''' The text is saved in the include folder under the chosen name or a newly typed one.
    ''' </summary>
    Private Sub Save_Click(sender As Object, e As EventArgs) Handles dSave.Click, mnuFile_Save.Click
        My.Computer.FileSystem.WriteAllText(IO.Path.Combine(IncludePath, dFileName.Text), dText.Text, False)
        isChanged = False
    End Sub

    Private Sub Close_Click(sender As Object, e As EventArgs) Handles dClose.Click, mnuFile_Close.Click
        Me.Close()
    End Sub

    Private Sub dText_TextChanged(sender As Object, e As EventArgs) Handles dText.TextChanged
        isChanged = True
    End Sub

    Private Sub frmIncludeEdit_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If isChanged Then
            If MsgBox("変更が保存されていませんがこのまま閉じますか？", vbOKCancel + vbQuestion) = vbCancel Then
                e.Cancel = True
            End If
        End If
    End Sub

End Class
