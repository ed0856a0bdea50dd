''' <summary>
''' The rules that saving, exporting and the include tags rest on.
''' </summary>
Public Class RulesTest
    Inherits FormTest

    <Fact>
    Public Sub SaveIsRefusedWhenAllIsEmptyOrASlotIsHalfFilled()
        Start()
        Answer(DialogResult.OK)
        ' A description alone doesn't count as content, so the save is refused with one message,
        ' and SaveFull returns "" because no export exists.
        Fill(0, "", "", "a description alone")
        Assert.Equal("", SaveFull())
        Assert.Equal({"内容が1件も指定されていません。"}, Messages)

        Fill(1, "NoBody", "")
        Fill(2, "", "no name")
        Assert.Equal("", SaveFull())
        ' Both half-filled slots are reported in one message, one CRLF-separated line each, with a
        ' two-digit index.
        Assert.Equal($"INDEX=01 NAMEが指定されているのに内容が指定されていません{vbCrLf}INDEX=02 内容が指定されているのにNAMEが指定されていません", Messages(1))
        Assert.False(File.Exists(XMLMFile))

        ' Completing both slots lets the save through with no new message, and slot 0, holding
        ' only a description, is left out of the export.
        Fill(1, "NoBody", "a body")
        Fill(2, "Named", "no name")
        Dim tXML = SaveFull()
        Assert.Equal(2, Messages.Count)
        Assert.DoesNotContain("index=""0""", tXML)
        Assert.Contains("<Macro index=""2"" name=""Named""", tXML)
    End Sub

    <Fact>
    Public Sub IncludeTagOffersEachKeyOnceInFirstSeenOrder()
        ' The markers name B, A, then B again, and end with a bare ##; the tag must list B and A
        ' once each, in that order.
        File.WriteAllText(Path.Combine(IncludePath, "Params.txt"), "##B## x ##A##y##B## ##")
        Start()
        Fill(0, "A", "")
        RightClick(Main.dText)
        Main.mnuText_IncludeInsert.ShowDropDown()
        Main.mnuText_IncludeInsert.DropDownItems.Cast(Of ToolStripItem).Single(Function(i) i.Text = "Params.txt").PerformClick()
        Assert.EndsWith($"{vbTab}<INCLUDE NAME=Params.txt B=# A=# />", Main.dText.Text)
    End Sub

    <Fact>
    Public Sub ExportExpandsIncludesAndReportsTheirFaults()
        Start()
        Answer(DialogResult.OK)
        ' A lowercase name and tabs between the attributes are still read as an include tag.
        Fill(0, "Tabs", $"<INCLUDE{vbTab}name=CameraCut.txt{vbTab}IN=Camera3 FRAMES=5 />")
        ' A missing include becomes the body Error, and its message gives the full path.
        Fill(1, "Missing", "<INCLUDE NAME=Nothing.txt />")
        ' The missing FRAMES stays as ##FRAMES## in the export and is reported with the button and
        ' file.
        Fill(2, "Short", "<INCLUDE NAME=CameraCut.txt IN=Camera4 />")
        Dim tXML = SaveFull()
        Assert.Contains("input=""Camera3""", tXML)
        Assert.Contains("frames=""5""", tXML)
        Assert.Contains($"<Macro index=""1"" name=""Missing"" description="""">{vbCrLf}Error{vbCrLf}</Macro>", tXML)
        Assert.Contains("input=""Camera4""", tXML)
        Assert.Contains("frames=""##FRAMES##""", tXML)
        Assert.Equal(2, Messages.Count)
        Assert.Contains(Path.Combine(IncludePath, "Nothing.txt"), Messages(0))
        Assert.Contains($"ボタン2 の CameraCut.txt で{vbCrLf}FRAMES{vbCrLf}", Messages(1))
    End Sub

    <Fact>
    Public Sub SettingsRefuseANonNumericTabWidth()
        Start()
        Answer(DialogResult.OK)
        WhenShown(Of frmColor)(
            Sub(f)
                ' A non-numeric entry and one too large for an Integer yield the same message
                ' twice, and the width and Setting.ini stay at 4.
                f.dTabPos.ComboBox.Text = "x"
                f.dTabPos.ComboBox.Text = "99999999999"
                f.dOK.PerformClick()
            End Sub)
        Main.mnuSetting_TextBox.PerformClick()
        Assert.Equal({"タブ間隔は数値で指定してください", "タブ間隔は数値で指定してください"}, Messages)
        Assert.Equal(4, TabPos)
        Assert.EndsWith($"{vbCrLf}4", File.ReadAllText(Path.Combine(Dir, "Setting.ini")))
    End Sub
End Class
