''' <summary>
''' The text box's menu and the slot buttons' menu.
''' </summary>
Public Class MenuTest
    Inherits FormTest

    <Fact>
    Public Sub TextMenuInsertsPatternsAndIncludeTags()
        Start()
        Fill(0, "A", $"line1{vbLf}line2{vbLf}line3")
        ' With "line1", LF, "line2", LF, the caret at 11 sits at the end of line2 (5 + 1 + 5), yet
        ' the expected text puts the pattern on its own line before line3, ending in CRLF.
        Main.dText.SelectionStart = 11
        RightClick(Main.dText)
        ' The third item of the first pattern group is the one that inserts the CutTransition Op.
        CType(Main.mnuText_Insert.DropDownItems(0), ToolStripMenuItem).DropDownItems(2).PerformClick()
        Assert.Equal($"line1{vbLf}line2{vbLf}{vbTab}<Op id=""CutTransition"" mixEffectBlockIndex=""0""/>{vbCrLf}line3", Main.dText.Text)

        Main.dText.SelectionStart = Main.dText.TextLength
        RightClick(Main.dText)
        Main.mnuText_IncludeInsert.ShowDropDown()
        Assert.Equal({"CameraCut.txt"}, Main.mnuText_IncludeInsert.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text))
        Main.mnuText_IncludeInsert.DropDownItems(0).PerformClick()
        ' At the very end of the text the insert follows line3 directly, and the tag offers the
        ' file's IN and FRAMES keys, each set to #.
        Assert.EndsWith($"line3{vbTab}<!-- CameraCut -->{vbCrLf}{vbTab}<INCLUDE NAME=CameraCut.txt IN=# FRAMES=# />", Main.dText.Text)

        RightClick(Main.dText)
        ' With nothing selected Delete is disabled; after Select All it empties the box.
        Assert.False(Main.mnuText_Delete.Enabled)
        Main.mnuText_SelectAll.PerformClick()
        RightClick(Main.dText)
        Main.mnuText_Delete.PerformClick()
        Assert.Equal("", Main.dText.Text)
    End Sub

    <Fact>
    Public Sub SlotMenuCutsCopiesAndPastesAWholeMacro()
        Start()
        Answer(DialogResult.OK)
        Fill(0, "Cam", "body", "desc")
        RightClick(Main.BT01)
        ' BT01 is an empty slot, so Cut is off, and Paste is off while nothing has been cut or
        ' copied.
        Assert.False(Main.mnuButton_Cut.Enabled)
        Assert.False(Main.mnuButton_Paste.Enabled)
        RightClick(Main.BT00)
        Main.mnuButton_Cut.PerformClick()
        Assert.Equal("00:", Main.BT00.Text)
        Assert.Equal("", XMLM.Mcros(0).Name & XMLM.Mcros(0).Description & XMLM.Mcros(0).Body)

        RightClick(Main.BT03)
        Main.mnuButton_Paste.PerformClick()
        RightClick(Main.BT03)
        Main.mnuButton_Copy.PerformClick()
        ' This text goes into slot 3 while slot 7 still receives "body", so the copy is the slot
        ' as it was when Copy was clicked.
        Main.dText.Text = "typed"
        RightClick(Main.BT07)
        Main.mnuButton_Paste.PerformClick()
        Assert.Contains("<Macro index=""7"" name=""Cam"" description=""desc"">", SaveFull())
        ' Switching slots commits the editor text before the model is checked.
        Main.BT00.PerformClick()
        For Each tIndex In {3, 7}
            Assert.Equal({"Cam", "desc", If(tIndex = 3, "typed", "body")}, {XMLM.Mcros(tIndex).Name, XMLM.Mcros(tIndex).Description, XMLM.Mcros(tIndex).Body})
        Next
        Assert.Equal("03:Cam", Main.BT03.Text)
        Assert.Equal("07:Cam", Main.BT07.Text)
    End Sub
End Class
