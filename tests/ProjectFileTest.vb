''' <summary>
''' These tests check the project's round trip through the main window. Saving writes the .MED3
''' project and the expanded .XML export, and Open restores what was saved. Closing asks only when
''' the editor differs from the saved project. Each test drives the controls as a user would, then
''' checks the files, the globals in modMain and the controls.
''' </summary>
Public Class ProjectFileTest
    Inherits FormTest

    <Fact>
    Public Sub SaveWritesTheProjectAndExportsTheFilledSlots()
        Start()
        Main.dProduct.Text = "ATEM Mini Pro"
        Main.dMajor.Value = 3
        Main.dMinor.Value = 7
        ' IN=Camera2 and FRAMES=30 are expanded from CameraCut.txt, whose lines gain the tag's own
        ' leading tab, as the PreviewInput line with two tabs shows.
        Fill(0, "Cam2", $"{vbTab}<!-- CameraCut -->{vbCrLf}{vbTab}<INCLUDE NAME=CameraCut.txt IN=Camera2 FRAMES=30 />", "cut to 2")
        ' Quotes, & and angle brackets in a description must come out as XML entities.
        Fill(5, "Wait", $"{vbTab}<Op id=""MacroSleep"" frames=""30""/>", "say ""go"" & <wait>")
        Dim tXML = SaveFull()
        Assert.True(File.Exists(XMLMFile))
        Assert.Contains("<Profile majorVersion=""3"" minorVersion=""7"" product=""ATEM Mini Pro"">", tXML)
        Assert.Contains($"<Macro index=""0"" name=""Cam2"" description=""cut to 2"">{vbCrLf}{vbTab}<!-- CameraCut -->{vbCrLf}{vbTab}{vbTab}<Op id=""PreviewInput"" mixEffectBlockIndex=""0"" input=""Camera2""/>", tXML)
        Assert.Contains("<Op id=""MacroSleep"" frames=""30""/>" & vbCrLf & "</Macro>" & vbCrLf & "<Macro index=""5"" name=""Wait"" description=""say &quot;go&quot; &amp; &lt;wait&gt;"">", tXML)
        ' LoadXml throws on ill-formed XML, so the test fails if the export isn't well-formed.
        Call New Xml.XmlDocument().LoadXml(tXML)
        Assert.Equal(2, Text.RegularExpressions.Regex.Matches(tXML, "<Macro ").Count)
        Assert.DoesNotContain("INCLUDE", tXML)
        Assert.DoesNotContain("##", tXML)
    End Sub

    <Fact>
    Public Sub OpenRestoresTheSlotsProductVersionAndExportFile()
        Start()
        Main.dProduct.Text = "ATEM Mini Pro ISO"
        Main.dMajor.Value = 4
        ' This LF must come back as CRLF after Open, since XMLM_Save writes every line break as
        ' CRLF.
        Fill(0, "First", $"line1{vbLf}line2")
        Main.PG04.PerformClick()
        ' The fifth page's button 19 is slot 4 * 20 + 19 = 99, the last one.
        Fill(19, "Last", "body99", "d99")
        SaveFull()
        Dim tFile As String = XMLMFile
        ' Disposing the default instance lets Start create a fresh window, and clearing both names
        ' leaves Open as their only source.
        Main.Dispose()
        XMLMFile = ""
        XMLFile = ""

        Start(False)
        AnswerFile(tFile)
        Main.dOpen.PerformClick()
        Assert.Equal(tFile, XMLMFile)
        Assert.Equal(Path.Combine(Dir, "show.XML"), XMLFile)
        Assert.Equal($"XMLFile={XMLFile}", Main.SBP2.Text)
        Assert.Equal("ATEM Mini Pro ISO", Main.dProduct.Text)
        Assert.Equal(4D, Main.dMajor.Value)
        Assert.Equal("00:First", Main.BT00.Text)
        Assert.Equal("First", Main.dName.Text)
        Assert.Equal($"line1{vbCrLf}line2", Main.dText.Text)
        Assert.Equal({"Last", "d99", "body99"}, {XMLM.Mcros(99).Name, XMLM.Mcros(99).Description, XMLM.Mcros(99).Body})
        Assert.True(Main.Panel_Buttons.Enabled)
        Answer(DialogResult.Cancel)
        Main.Close()
        ' Closing right after Open asks nothing, as the editor matches the file.
        Assert.Empty(Messages)
        Assert.False(Main.Visible)
    End Sub
    <Fact>
    Public Sub CloseAsksOnlyForAChangedProjectAndSavesThePosition()
        Start()
        Fill(0, "Cam1", "body")
        SaveFull()
        Answer(DialogResult.Cancel)
        Main.dName.Text = "Cam2"
        Main.Close()
        Assert.Single(Messages)
        Assert.True(Main.Visible)

        Main.dName.Text = "Cam1"
        Main.dText.Text = "edited"
        Main.Close()
        Assert.Equal(2, Messages.Count)
        Assert.True(Main.Visible)

        Main.dText.Text = "body"
        ' Once every field matches the saved file the window closes without asking, and the
        ' position is written as x, y, width, height in RectangleConverter's invariant form.
        Main.Left = 12
        Main.Close()
        Assert.Equal(2, Messages.Count)
        Assert.False(Main.Visible)
        Assert.Equal($"12, {Main.Top}, {Main.Width}, {Main.Height}", File.ReadAllText(Path.Combine(Dir, "WindowRect.ini")))
    End Sub

    <Fact>
    Public Sub CloseAfterTheExportDialogWasCancelledAsksNothing()
        Start()
        Fill(0, "Cam1", "body")
        ' Outside the test's folder: Mono's file dialog keeps the folder it was cancelled in.
        XMLMFile = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        AnswerFile(Nothing)
        Main.dSaveFull.PerformClick()
        ' The cancelled dialog leaves no project file, and closing then asks nothing.
        Assert.False(File.Exists(XMLMFile))
        Answer(DialogResult.Cancel)
        Main.Close()
        Assert.Empty(Messages)
        Assert.False(Main.Visible)
    End Sub
End Class
