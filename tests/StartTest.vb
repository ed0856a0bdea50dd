''' <summary>
''' These tests check what the main window loads at start from the data files in its folder. They
''' also check what New resets and enables, and how the page and slot buttons map onto the 100
''' macros and commit edits.
''' </summary>
Public Class StartTest
    Inherits FormTest

    <Fact>
    Public Sub StartLoadsProductsPatternsAndSettings()
        ' Setting.ini holds the font, text colour, back colour and tab width, one per
        ' CRLF-separated line.
        File.WriteAllText(Path.Combine(Dir, "Setting.ini"), $"Courier New, 14pt{vbCrLf}Red{vbCrLf}Yellow{vbCrLf}8")
        File.AppendAllText(Path.Combine(Dir, "Patterns.txt"), $"{vbCrLf}{vbTab}")
        Start(False)
        Assert.Equal({"ATEM Mini", "ATEM Mini Pro", "ATEM Mini Pro ISO", "ATEM Mini Extreme", "ATEM Mini Extreme ISO"}, Main.dProduct.Items.Cast(Of String))
        Dim tGroups = Main.mnuText_Insert.DropDownItems.Cast(Of ToolStripMenuItem).ToList
        Assert.Equal({"SW-スイッチング", "KEY-キー", "WAIT-ウェイト"}, tGroups.Select(Function(g) g.Text))
        Assert.Equal({"PGMにカメラ1", "PVWにカメラ2", "カット", "オート"}, tGroups(0).DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text))
        Assert.Equal($"{vbTab}<Op id=""MacroSleep"" frames=""30""/>{vbCrLf}{vbTab}", tGroups(2).DropDownItems(0).Tag)
        Assert.Equal(Color.Red, Main.dText.ForeColor)
        Assert.Equal(Color.Yellow, Main.dText.BackColor)
        Assert.Equal(14.0F, Main.dText.Font.Size)
        Assert.Equal(8, TabPos)
        ' Without New, the slot buttons and the editor stay disabled.
        Assert.False(Main.Panel_Buttons.Enabled)
        Assert.False(Main.dText.Enabled)
    End Sub

    <Fact>
    Public Sub NewClearsEverySlotAndEnablesEditing()
        Start(False)
        ' Slots set directly in the model, on any page, must all be blank after New.
        XMLM.Mcros(42).Name = "old"
        XMLM.Mcros(99).Body = "old"
        Main.mnuNew.PerformClick()
        Assert.All(XMLM.Mcros, Sub(m) Assert.Equal("", m.Name & m.Description & m.Body))
        Assert.True(Main.Panel_Buttons.Enabled)
        Assert.True(Main.dText.Enabled)
        Assert.True(Main.dSaveFull.Enabled)
        ' New enables editing and saving but disables its own button.
        Assert.False(Main.dNew.Enabled)
    End Sub

    <Fact>
    Public Sub SlotsAndPagesShowAndKeepTheMacros()
        Start()
        XMLM.Mcros(21).Name = "A21"
        XMLM.Mcros(21).Body = "body21"
        ' The second page shows slots 20 to 39, so slot 21 sits on BT01 and BT19 shows 39.
        Main.PG01.PerformClick()
        Assert.Equal("20:", Main.BT00.Text)
        Assert.Equal("21:A21", Main.BT01.Text)
        Assert.Equal("39:", Main.BT19.Text)
        Main.BT01.PerformClick()
        Assert.True(Main.dName.Width > 0 AndAlso Main.dDescription.Width > 0)
        Assert.Equal("21", Main.dIndex.Text)
        Assert.Equal("A21", Main.dName.Text)
        Assert.Equal("body21", Main.dText.Text)
        Main.dText.Text = "edited"
        ' A name change shows on the button at once, and moving to another slot commits the body
        ' and name to the model.
        Main.dName.Text = "B21"
        Assert.Equal("21:B21", Main.BT01.Text)
        Main.BT02.PerformClick()
        Assert.Equal("edited", XMLM.Mcros(21).Body)
        Assert.Equal("B21", XMLM.Mcros(21).Name)
    End Sub
End Class
