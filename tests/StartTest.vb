Public Class StartTest
    Inherits FormTest

    <Fact>
    Public Sub StartLoadsProductsPatternsAndSettings()
        File.WriteAllText(Path.Combine(Dir, "Setting.ini"), $"Courier New, 14pt{vbCrLf}Red{vbCrLf}Yellow{vbCrLf}8")
        Start()
        Assert.Equal({"ATEM Mini", "ATEM Mini Pro", "ATEM Mini Pro ISO", "ATEM Mini Extreme", "ATEM Mini Extreme ISO"}, Main.dProduct.Items.Cast(Of String))
        Dim tGroups = Main.mnuText_Insert.DropDownItems.Cast(Of ToolStripMenuItem).ToList
        Assert.Equal({"SW-スイッチング", "KEY-キー", "WAIT-ウェイト"}, tGroups.Select(Function(g) g.Text))
        Assert.Equal({"PGMにカメラ1", "PVWにカメラ2", "カット", "オート"}, tGroups(0).DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text))
        Assert.Equal(Color.Red, Main.dText.ForeColor)
        Assert.Equal(Color.Yellow, Main.dText.BackColor)
        Assert.Equal(14.0F, Main.dText.Font.Size)
        Assert.Equal(8, TabPos)
        Assert.False(Main.Panel_Buttons.Enabled)
    End Sub
End Class
