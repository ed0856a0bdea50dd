''' <summary>
''' The settings dialog, the file viewer and the include editor.
''' </summary>
Public Class WindowsTest
    Inherits FormTest

    <Fact>
    Public Sub SettingsOkWritesAndAppliesThemAndCancelKeepsTheTabWidth()
        Start()
        WhenShown(Of frmColor)(
            Sub(f)
                ' Index 5 of the 1-10 list is a width of 6.
                f.dTabPos.SelectedIndex = 5
                f.dText.ForeColor = Color.Blue
                f.dText.BackColor = Color.Ivory
                f.dOK.PerformClick()
            End Sub)
        Main.mnuSetting_TextBox.PerformClick()
        ' The main window must be enabled again once the dialog closes.
        Assert.True(Main.Enabled)
        Assert.Equal(6, TabPos)
        Assert.Equal(Color.Blue, Main.dText.ForeColor)
        Assert.Equal(Color.Ivory, Main.dText.BackColor)
        Dim tLines = File.ReadAllText(Path.Combine(Dir, "Setting.ini")).Split({vbCrLf}, StringSplitOptions.None)
        ' Setting.ini keeps the font on its first line, the same text Font.ini holds, then the
        ' colours and the width.
        Assert.Equal({"Blue", "Ivory", "6"}, tLines.Skip(1))
        Assert.Equal(tLines(0), File.ReadAllText(Path.Combine(Dir, "Font.ini")))

        WhenShown(Of frmColor)(
            Sub(f)
                f.dTabPos.SelectedIndex = 8
                f.dText.ForeColor = Color.Green
                ' Cancel must leave the width at 6 and the colour Blue despite the changes made in
                ' the dialog.
                f.dCancel.PerformClick()
            End Sub)
        Main.mnuSetting_TextBox.PerformClick()
        Assert.True(Main.Enabled)
        Assert.Equal(6, TabPos)
        Assert.Equal(Color.Blue, Main.dText.ForeColor)
    End Sub

    <Fact>
    Public Sub ViewerSavesAndRereadsTheShownFile()
        Start()
        Answer(DialogResult.OK)
        ' With no export file set yet, viewing the XML gives a message and opens no viewer.
        Main.mnuView_XML.PerformClick()
        Assert.Equal({"まだエクスポート先が設定されていません"}, Messages)
        Assert.Empty(Application.OpenForms.OfType(Of frmView))

        Dim tPatterns As String = Path.Combine(Dir, "Patterns.txt")
        Main.パタンファイルPToolStripMenuItem.PerformClick()
        Dim tView = Application.OpenForms.OfType(Of frmView).Single
        Assert.Equal(tPatterns, tView.Text)
        Assert.Equal(File.ReadAllText(tPatterns), tView.dText.Text)
        ' An LF typed in the viewer is saved as CRLF, and Refresh rereads the file from disk.
        tView.dText.Text = $"<#SW@X#>{vbLf}x"
        tView.dSave.PerformClick()
        Assert.Equal($"<#SW@X#>{vbCrLf}x", File.ReadAllText(tPatterns))
        File.WriteAllText(tPatterns, "changed on disk")
        tView.dRefresh.PerformClick()
        Assert.Equal("changed on disk", tView.dText.Text)

        Answer(DialogResult.Cancel)
        ' Closing with unsaved text asks, and Cancel keeps the viewer open.
        tView.dText.Text = "unsaved"
        tView.dClose.PerformClick()
        Assert.Equal(2, Messages.Count)
        Assert.True(tView.Visible)
    End Sub

    <Fact>
    Public Sub IncludeEditorListsAndSavesTheIncludeFolder()
        Start()
        Main.mnuIncludeEdit.PerformClick()
        Dim tEdit = Application.OpenForms.OfType(Of frmIncludeEdit).Single
        Assert.Equal({"CameraCut.txt"}, tEdit.dFileName.Items.Cast(Of String))
        tEdit.dFileName.SelectedIndex = 0
        Assert.Equal(File.ReadAllText(Path.Combine(IncludePath, "CameraCut.txt")), tEdit.dText.Text)
        ' Typing a name that isn't in the list saves a new file in the include folder.
        tEdit.dFileName.Text = "Fade.txt"
        tEdit.dText.Text = $"{vbTab}<Op id=""AutoTransition"" mixEffectBlockIndex=""0""/>"
        tEdit.dSave.PerformClick()
        Assert.Equal(tEdit.dText.Text, File.ReadAllText(Path.Combine(IncludePath, "Fade.txt")))
        ' Save clears isChanged, so closing right after asks nothing.
        tEdit.dClose.PerformClick()
        Assert.False(tEdit.Visible)
    End Sub
End Class
