<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.SBP1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SBP2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSaveFull = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.dTest = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetting_TextBox = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem()
        Me.パタンファイルPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.パターングループファイルGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIncludeEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuView_XML = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel_Buttons = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.dProduct = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dMinor = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dMajor = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BT00 = New System.Windows.Forms.Button()
        Me.BT01 = New System.Windows.Forms.Button()
        Me.BT08 = New System.Windows.Forms.Button()
        Me.PG04 = New System.Windows.Forms.Button()
        Me.BT09 = New System.Windows.Forms.Button()
        Me.PG03 = New System.Windows.Forms.Button()
        Me.BT04 = New System.Windows.Forms.Button()
        Me.PG02 = New System.Windows.Forms.Button()
        Me.BT12 = New System.Windows.Forms.Button()
        Me.PG01 = New System.Windows.Forms.Button()
        Me.BT05 = New System.Windows.Forms.Button()
        Me.PG00 = New System.Windows.Forms.Button()
        Me.BT16 = New System.Windows.Forms.Button()
        Me.BT19 = New System.Windows.Forms.Button()
        Me.BT13 = New System.Windows.Forms.Button()
        Me.BT15 = New System.Windows.Forms.Button()
        Me.BT17 = New System.Windows.Forms.Button()
        Me.BT07 = New System.Windows.Forms.Button()
        Me.BT02 = New System.Windows.Forms.Button()
        Me.BT11 = New System.Windows.Forms.Button()
        Me.BT10 = New System.Windows.Forms.Button()
        Me.BT03 = New System.Windows.Forms.Button()
        Me.BT06 = New System.Windows.Forms.Button()
        Me.BT18 = New System.Windows.Forms.Button()
        Me.BT14 = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.dNew = New System.Windows.Forms.ToolStripButton()
        Me.dOpen = New System.Windows.Forms.ToolStripButton()
        Me.dSaveFull = New System.Windows.Forms.ToolStripButton()
        Me.dSetting = New System.Windows.Forms.ToolStripButton()
        Me.dText = New System.Windows.Forms.TextBox()
        Me.mnuTextBoxContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuText_Insert = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuText_IncludeInsert = New System.Windows.Forms.ToolStripMenuItem()
        Me.DummyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuText_Undo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuText_Cut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuText_Copy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuText_Paste = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuText_Delete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuText_SelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.dToolbar = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.dIndex = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.dName = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.dDescription = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.mnuButton = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuButton_Cut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuButton_Copy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuButton_Paste = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel_Buttons.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dMinor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dMajor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.mnuTextBoxContext.SuspendLayout()
        Me.dToolbar.SuspendLayout()
        Me.mnuButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SBP1, Me.SBP2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 685)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1234, 24)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'SBP1
        '
        Me.SBP1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.SBP1.BorderStyle = System.Windows.Forms.Border3DStyle.Bump
        Me.SBP1.DoubleClickEnabled = True
        Me.SBP1.Name = "SBP1"
        Me.SBP1.Size = New System.Drawing.Size(94, 19)
        Me.SBP1.Text = "New XMLM File"
        '
        'SBP2
        '
        Me.SBP2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.SBP2.BorderStyle = System.Windows.Forms.Border3DStyle.Bump
        Me.SBP2.Name = "SBP2"
        Me.SBP2.Size = New System.Drawing.Size(83, 19)
        Me.SBP2.Text = "New XML File"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit, Me.dTest, Me.mnuSetting, Me.mnuView})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1234, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuOpen, Me.ToolStripMenuItem1, Me.mnuSaveFull, Me.ToolStripMenuItem2})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(67, 20)
        Me.mnuFile.Text = "ファイル(&F)"
        '
        'mnuNew
        '
        Me.mnuNew.Image = CType(resources.GetObject("mnuNew.Image"), System.Drawing.Image)
        Me.mnuNew.Name = "mnuNew"
        Me.mnuNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNew.Size = New System.Drawing.Size(221, 22)
        Me.mnuNew.Text = "新規作成(&N)"
        '
        'mnuOpen
        '
        Me.mnuOpen.Image = CType(resources.GetObject("mnuOpen.Image"), System.Drawing.Image)
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOpen.Size = New System.Drawing.Size(221, 22)
        Me.mnuOpen.Text = "開く(&O)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(218, 6)
        '
        'mnuSaveFull
        '
        Me.mnuSaveFull.Image = CType(resources.GetObject("mnuSaveFull.Image"), System.Drawing.Image)
        Me.mnuSaveFull.Name = "mnuSaveFull"
        Me.mnuSaveFull.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuSaveFull.Size = New System.Drawing.Size(221, 22)
        Me.mnuSaveFull.Text = "保存してエクスポート(&S)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(218, 6)
        '
        'mnuEdit
        '
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(57, 20)
        Me.mnuEdit.Text = "編集(&E)"
        Me.mnuEdit.Visible = False
        '
        'dTest
        '
        Me.dTest.Name = "dTest"
        Me.dTest.Size = New System.Drawing.Size(38, 20)
        Me.dTest.Text = "test"
        Me.dTest.Visible = False
        '
        'mnuSetting
        '
        Me.mnuSetting.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSetting_TextBox})
        Me.mnuSetting.Name = "mnuSetting"
        Me.mnuSetting.Size = New System.Drawing.Size(57, 20)
        Me.mnuSetting.Text = "設定(&S)"
        '
        'mnuSetting_TextBox
        '
        Me.mnuSetting_TextBox.Image = CType(resources.GetObject("mnuSetting_TextBox.Image"), System.Drawing.Image)
        Me.mnuSetting_TextBox.Name = "mnuSetting_TextBox"
        Me.mnuSetting_TextBox.Size = New System.Drawing.Size(183, 22)
        Me.mnuSetting_TextBox.Text = "テキストボックス設定(&S)"
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.パタンファイルPToolStripMenuItem, Me.パターングループファイルGToolStripMenuItem, Me.mnuIncludeEdit, Me.mnuView_XML})
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(58, 20)
        Me.mnuView.Text = "表示(&V)"
        '
        'パタンファイルPToolStripMenuItem
        '
        Me.パタンファイルPToolStripMenuItem.Image = CType(resources.GetObject("パタンファイルPToolStripMenuItem.Image"), System.Drawing.Image)
        Me.パタンファイルPToolStripMenuItem.Name = "パタンファイルPToolStripMenuItem"
        Me.パタンファイルPToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.パタンファイルPToolStripMenuItem.Tag = "PATTERN"
        Me.パタンファイルPToolStripMenuItem.Text = "パターンファイル編集(&P)"
        '
        'パターングループファイルGToolStripMenuItem
        '
        Me.パターングループファイルGToolStripMenuItem.Image = CType(resources.GetObject("パターングループファイルGToolStripMenuItem.Image"), System.Drawing.Image)
        Me.パターングループファイルGToolStripMenuItem.Name = "パターングループファイルGToolStripMenuItem"
        Me.パターングループファイルGToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.パターングループファイルGToolStripMenuItem.Tag = "GROUP"
        Me.パターングループファイルGToolStripMenuItem.Text = "パターングループファイル編集(&G)"
        '
        'mnuIncludeEdit
        '
        Me.mnuIncludeEdit.Image = CType(resources.GetObject("mnuIncludeEdit.Image"), System.Drawing.Image)
        Me.mnuIncludeEdit.Name = "mnuIncludeEdit"
        Me.mnuIncludeEdit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.mnuIncludeEdit.Size = New System.Drawing.Size(236, 22)
        Me.mnuIncludeEdit.Tag = "INCLUDE"
        Me.mnuIncludeEdit.Text = "インクルードファイル編集(&I)"
        '
        'mnuView_XML
        '
        Me.mnuView_XML.Image = CType(resources.GetObject("mnuView_XML.Image"), System.Drawing.Image)
        Me.mnuView_XML.Name = "mnuView_XML"
        Me.mnuView_XML.Size = New System.Drawing.Size(236, 22)
        Me.mnuView_XML.Tag = "XML"
        Me.mnuView_XML.Text = "エクスポートXML参照(&X)"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.SplitContainer1.Panel1.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Panel1.ForeColor = System.Drawing.Color.Orange
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dText)
        Me.SplitContainer1.Panel2.Controls.Add(Me.dToolbar)
        Me.SplitContainer1.Size = New System.Drawing.Size(1234, 661)
        Me.SplitContainer1.SplitterDistance = 350
        Me.SplitContainer1.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(350, 661)
        Me.TabControl1.TabIndex = 7
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel_Buttons)
        Me.TabPage1.Controls.Add(Me.ToolStrip1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(342, 628)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "【XMLM】"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel_Buttons
        '
        Me.Panel_Buttons.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Buttons.Controls.Add(Me.Panel2)
        Me.Panel_Buttons.Controls.Add(Me.Panel1)
        Me.Panel_Buttons.Controls.Add(Me.BT00)
        Me.Panel_Buttons.Controls.Add(Me.BT01)
        Me.Panel_Buttons.Controls.Add(Me.BT08)
        Me.Panel_Buttons.Controls.Add(Me.PG04)
        Me.Panel_Buttons.Controls.Add(Me.BT09)
        Me.Panel_Buttons.Controls.Add(Me.PG03)
        Me.Panel_Buttons.Controls.Add(Me.BT04)
        Me.Panel_Buttons.Controls.Add(Me.PG02)
        Me.Panel_Buttons.Controls.Add(Me.BT12)
        Me.Panel_Buttons.Controls.Add(Me.PG01)
        Me.Panel_Buttons.Controls.Add(Me.BT05)
        Me.Panel_Buttons.Controls.Add(Me.PG00)
        Me.Panel_Buttons.Controls.Add(Me.BT16)
        Me.Panel_Buttons.Controls.Add(Me.BT19)
        Me.Panel_Buttons.Controls.Add(Me.BT13)
        Me.Panel_Buttons.Controls.Add(Me.BT15)
        Me.Panel_Buttons.Controls.Add(Me.BT17)
        Me.Panel_Buttons.Controls.Add(Me.BT07)
        Me.Panel_Buttons.Controls.Add(Me.BT02)
        Me.Panel_Buttons.Controls.Add(Me.BT11)
        Me.Panel_Buttons.Controls.Add(Me.BT10)
        Me.Panel_Buttons.Controls.Add(Me.BT03)
        Me.Panel_Buttons.Controls.Add(Me.BT06)
        Me.Panel_Buttons.Controls.Add(Me.BT18)
        Me.Panel_Buttons.Controls.Add(Me.BT14)
        Me.Panel_Buttons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Buttons.Location = New System.Drawing.Point(3, 34)
        Me.Panel_Buttons.Name = "Panel_Buttons"
        Me.Panel_Buttons.Size = New System.Drawing.Size(336, 591)
        Me.Panel_Buttons.TabIndex = 5
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.dProduct)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 532)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(336, 30)
        Me.Panel2.TabIndex = 5
        '
        'dProduct
        '
        Me.dProduct.BackColor = System.Drawing.Color.Black
        Me.dProduct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dProduct.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.dProduct.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dProduct.ForeColor = System.Drawing.Color.White
        Me.dProduct.FormattingEnabled = True
        Me.dProduct.Location = New System.Drawing.Point(78, 0)
        Me.dProduct.Name = "dProduct"
        Me.dProduct.Size = New System.Drawing.Size(258, 24)
        Me.dProduct.TabIndex = 1
        Me.dProduct.TabStop = False
        Me.dProduct.Text = "ATEM Mini Extreme ISO"
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 30)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Product"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.dMinor)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.dMajor)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 562)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(336, 29)
        Me.Panel1.TabIndex = 4
        '
        'dMinor
        '
        Me.dMinor.BackColor = System.Drawing.Color.Black
        Me.dMinor.Dock = System.Windows.Forms.DockStyle.Left
        Me.dMinor.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dMinor.ForeColor = System.Drawing.Color.White
        Me.dMinor.Location = New System.Drawing.Point(180, 0)
        Me.dMinor.Name = "dMinor"
        Me.dMinor.Size = New System.Drawing.Size(50, 23)
        Me.dMinor.TabIndex = 3
        Me.dMinor.TabStop = False
        Me.dMinor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.dMinor.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(128, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Minor"
        '
        'dMajor
        '
        Me.dMajor.BackColor = System.Drawing.Color.Black
        Me.dMajor.Dock = System.Windows.Forms.DockStyle.Left
        Me.dMajor.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dMajor.ForeColor = System.Drawing.Color.White
        Me.dMajor.Location = New System.Drawing.Point(78, 0)
        Me.dMajor.Name = "dMajor"
        Me.dMajor.Size = New System.Drawing.Size(50, 23)
        Me.dMajor.TabIndex = 1
        Me.dMajor.TabStop = False
        Me.dMajor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.dMajor.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Ver Major"
        '
        'BT00
        '
        Me.BT00.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BT00.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT00.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT00.ForeColor = System.Drawing.Color.White
        Me.BT00.Location = New System.Drawing.Point(5, 14)
        Me.BT00.Name = "BT00"
        Me.BT00.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BT00.Size = New System.Drawing.Size(161, 39)
        Me.BT00.TabIndex = 1
        Me.BT00.Text = "Button1"
        Me.BT00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT00.UseVisualStyleBackColor = False
        '
        'BT01
        '
        Me.BT01.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BT01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT01.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT01.ForeColor = System.Drawing.Color.White
        Me.BT01.Location = New System.Drawing.Point(172, 14)
        Me.BT01.Name = "BT01"
        Me.BT01.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BT01.Size = New System.Drawing.Size(161, 39)
        Me.BT01.TabIndex = 1
        Me.BT01.Text = "Button1"
        Me.BT01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT01.UseVisualStyleBackColor = False
        '
        'BT08
        '
        Me.BT08.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BT08.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT08.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT08.ForeColor = System.Drawing.Color.White
        Me.BT08.Location = New System.Drawing.Point(5, 194)
        Me.BT08.Name = "BT08"
        Me.BT08.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BT08.Size = New System.Drawing.Size(161, 39)
        Me.BT08.TabIndex = 1
        Me.BT08.Text = "Button1"
        Me.BT08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT08.UseVisualStyleBackColor = False
        '
        'PG04
        '
        Me.PG04.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PG04.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PG04.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PG04.ForeColor = System.Drawing.Color.White
        Me.PG04.Location = New System.Drawing.Point(243, 473)
        Me.PG04.Name = "PG04"
        Me.PG04.Size = New System.Drawing.Size(45, 36)
        Me.PG04.TabIndex = 2
        Me.PG04.Tag = "4"
        Me.PG04.Text = "５"
        Me.PG04.UseVisualStyleBackColor = False
        '
        'BT09
        '
        Me.BT09.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BT09.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT09.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT09.ForeColor = System.Drawing.Color.White
        Me.BT09.Location = New System.Drawing.Point(172, 194)
        Me.BT09.Name = "BT09"
        Me.BT09.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BT09.Size = New System.Drawing.Size(161, 39)
        Me.BT09.TabIndex = 1
        Me.BT09.Text = "Button1"
        Me.BT09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT09.UseVisualStyleBackColor = False
        '
        'PG03
        '
        Me.PG03.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PG03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PG03.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PG03.ForeColor = System.Drawing.Color.White
        Me.PG03.Location = New System.Drawing.Point(196, 473)
        Me.PG03.Name = "PG03"
        Me.PG03.Size = New System.Drawing.Size(45, 36)
        Me.PG03.TabIndex = 2
        Me.PG03.Tag = "3"
        Me.PG03.Text = "４"
        Me.PG03.UseVisualStyleBackColor = False
        '
        'BT04
        '
        Me.BT04.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BT04.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT04.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT04.ForeColor = System.Drawing.Color.White
        Me.BT04.Location = New System.Drawing.Point(5, 104)
        Me.BT04.Name = "BT04"
        Me.BT04.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BT04.Size = New System.Drawing.Size(161, 39)
        Me.BT04.TabIndex = 1
        Me.BT04.Text = "Button1"
        Me.BT04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT04.UseVisualStyleBackColor = False
        '
        'PG02
        '
        Me.PG02.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PG02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PG02.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PG02.ForeColor = System.Drawing.Color.White
        Me.PG02.Location = New System.Drawing.Point(149, 473)
        Me.PG02.Name = "PG02"
        Me.PG02.Size = New System.Drawing.Size(45, 36)
        Me.PG02.TabIndex = 2
        Me.PG02.Tag = "2"
        Me.PG02.Text = "３"
        Me.PG02.UseVisualStyleBackColor = False
        '
        'BT12
        '
        Me.BT12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BT12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT12.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT12.ForeColor = System.Drawing.Color.White
        Me.BT12.Location = New System.Drawing.Point(5, 284)
        Me.BT12.Name = "BT12"
        Me.BT12.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BT12.Size = New System.Drawing.Size(161, 39)
        Me.BT12.TabIndex = 1
        Me.BT12.Text = "Button1"
        Me.BT12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT12.UseVisualStyleBackColor = False
        '
        'PG01
        '
        Me.PG01.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PG01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PG01.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PG01.ForeColor = System.Drawing.Color.White
        Me.PG01.Location = New System.Drawing.Point(102, 473)
        Me.PG01.Name = "PG01"
        Me.PG01.Size = New System.Drawing.Size(45, 36)
        Me.PG01.TabIndex = 2
        Me.PG01.Tag = "1"
        Me.PG01.Text = "２"
        Me.PG01.UseVisualStyleBackColor = False
        '
        'BT05
        '
        Me.BT05.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BT05.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT05.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT05.ForeColor = System.Drawing.Color.White
        Me.BT05.Location = New System.Drawing.Point(172, 104)
        Me.BT05.Name = "BT05"
        Me.BT05.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BT05.Size = New System.Drawing.Size(161, 39)
        Me.BT05.TabIndex = 1
        Me.BT05.Text = "Button1"
        Me.BT05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT05.UseVisualStyleBackColor = False
        '
        'PG00
        '
        Me.PG00.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PG00.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PG00.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PG00.ForeColor = System.Drawing.Color.Orange
        Me.PG00.Location = New System.Drawing.Point(55, 473)
        Me.PG00.Name = "PG00"
        Me.PG00.Size = New System.Drawing.Size(45, 36)
        Me.PG00.TabIndex = 2
        Me.PG00.Tag = "0"
        Me.PG00.Text = "１"
        Me.PG00.UseVisualStyleBackColor = False
        '
        'BT16
        '
        Me.BT16.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BT16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT16.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT16.ForeColor = System.Drawing.Color.White
        Me.BT16.Location = New System.Drawing.Point(5, 374)
        Me.BT16.Name = "BT16"
        Me.BT16.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BT16.Size = New System.Drawing.Size(161, 39)
        Me.BT16.TabIndex = 1
        Me.BT16.Text = "Button1"
        Me.BT16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT16.UseVisualStyleBackColor = False
        '
        'BT19
        '
        Me.BT19.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BT19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT19.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.BT19.FlatAppearance.BorderSize = 3
        Me.BT19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BT19.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT19.ForeColor = System.Drawing.Color.White
        Me.BT19.Location = New System.Drawing.Point(172, 419)
        Me.BT19.Name = "BT19"
        Me.BT19.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BT19.Size = New System.Drawing.Size(161, 39)
        Me.BT19.TabIndex = 1
        Me.BT19.Text = "Button1"
        Me.BT19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT19.UseVisualStyleBackColor = False
        '
        'BT13
        '
        Me.BT13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BT13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT13.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT13.ForeColor = System.Drawing.Color.White
        Me.BT13.Location = New System.Drawing.Point(172, 284)
        Me.BT13.Name = "BT13"
        Me.BT13.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BT13.Size = New System.Drawing.Size(161, 39)
        Me.BT13.TabIndex = 1
        Me.BT13.Text = "Button1"
        Me.BT13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT13.UseVisualStyleBackColor = False
        '
        'BT15
        '
        Me.BT15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BT15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT15.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT15.ForeColor = System.Drawing.Color.White
        Me.BT15.Location = New System.Drawing.Point(172, 329)
        Me.BT15.Name = "BT15"
        Me.BT15.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BT15.Size = New System.Drawing.Size(161, 39)
        Me.BT15.TabIndex = 1
        Me.BT15.Text = "Button1"
        Me.BT15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT15.UseVisualStyleBackColor = False
        '
        'BT17
        '
        Me.BT17.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BT17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT17.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT17.ForeColor = System.Drawing.Color.White
        Me.BT17.Location = New System.Drawing.Point(172, 374)
        Me.BT17.Name = "BT17"
        Me.BT17.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BT17.Size = New System.Drawing.Size(161, 39)
        Me.BT17.TabIndex = 1
        Me.BT17.Text = "Button1"
        Me.BT17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT17.UseVisualStyleBackColor = False
        '
        'BT07
        '
        Me.BT07.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BT07.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT07.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT07.ForeColor = System.Drawing.Color.White
        Me.BT07.Location = New System.Drawing.Point(172, 149)
        Me.BT07.Name = "BT07"
        Me.BT07.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BT07.Size = New System.Drawing.Size(161, 39)
        Me.BT07.TabIndex = 1
        Me.BT07.Text = "Button1"
        Me.BT07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT07.UseVisualStyleBackColor = False
        '
        'BT02
        '
        Me.BT02.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BT02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT02.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT02.ForeColor = System.Drawing.Color.White
        Me.BT02.Location = New System.Drawing.Point(5, 59)
        Me.BT02.Name = "BT02"
        Me.BT02.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BT02.Size = New System.Drawing.Size(161, 39)
        Me.BT02.TabIndex = 1
        Me.BT02.Text = "Button1"
        Me.BT02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT02.UseVisualStyleBackColor = False
        '
        'BT11
        '
        Me.BT11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BT11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT11.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT11.ForeColor = System.Drawing.Color.White
        Me.BT11.Location = New System.Drawing.Point(172, 239)
        Me.BT11.Name = "BT11"
        Me.BT11.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BT11.Size = New System.Drawing.Size(161, 39)
        Me.BT11.TabIndex = 1
        Me.BT11.Text = "Button1"
        Me.BT11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT11.UseVisualStyleBackColor = False
        '
        'BT10
        '
        Me.BT10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BT10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT10.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT10.ForeColor = System.Drawing.Color.White
        Me.BT10.Location = New System.Drawing.Point(5, 239)
        Me.BT10.Name = "BT10"
        Me.BT10.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BT10.Size = New System.Drawing.Size(161, 39)
        Me.BT10.TabIndex = 1
        Me.BT10.Text = "Button1"
        Me.BT10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT10.UseVisualStyleBackColor = False
        '
        'BT03
        '
        Me.BT03.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BT03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT03.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT03.ForeColor = System.Drawing.Color.White
        Me.BT03.Location = New System.Drawing.Point(172, 59)
        Me.BT03.Name = "BT03"
        Me.BT03.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BT03.Size = New System.Drawing.Size(161, 39)
        Me.BT03.TabIndex = 1
        Me.BT03.Text = "Button1"
        Me.BT03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT03.UseVisualStyleBackColor = False
        '
        'BT06
        '
        Me.BT06.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BT06.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT06.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT06.ForeColor = System.Drawing.Color.White
        Me.BT06.Location = New System.Drawing.Point(5, 149)
        Me.BT06.Name = "BT06"
        Me.BT06.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BT06.Size = New System.Drawing.Size(161, 39)
        Me.BT06.TabIndex = 1
        Me.BT06.Text = "Button1"
        Me.BT06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT06.UseVisualStyleBackColor = False
        '
        'BT18
        '
        Me.BT18.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BT18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT18.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT18.ForeColor = System.Drawing.Color.White
        Me.BT18.Location = New System.Drawing.Point(5, 419)
        Me.BT18.Name = "BT18"
        Me.BT18.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BT18.Size = New System.Drawing.Size(161, 39)
        Me.BT18.TabIndex = 1
        Me.BT18.Text = "Button1"
        Me.BT18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT18.UseVisualStyleBackColor = False
        '
        'BT14
        '
        Me.BT14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BT14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT14.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT14.ForeColor = System.Drawing.Color.White
        Me.BT14.Location = New System.Drawing.Point(5, 329)
        Me.BT14.Name = "BT14"
        Me.BT14.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BT14.Size = New System.Drawing.Size(161, 39)
        Me.BT14.TabIndex = 1
        Me.BT14.Text = "Button1"
        Me.BT14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BT14.UseVisualStyleBackColor = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.dNew, Me.dOpen, Me.dSaveFull, Me.dSetting})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(336, 31)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'dNew
        '
        Me.dNew.ForeColor = System.Drawing.Color.White
        Me.dNew.Image = CType(resources.GetObject("dNew.Image"), System.Drawing.Image)
        Me.dNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.dNew.Name = "dNew"
        Me.dNew.Size = New System.Drawing.Size(83, 28)
        Me.dNew.Text = "新規作成"
        '
        'dOpen
        '
        Me.dOpen.ForeColor = System.Drawing.Color.White
        Me.dOpen.Image = CType(resources.GetObject("dOpen.Image"), System.Drawing.Image)
        Me.dOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.dOpen.Name = "dOpen"
        Me.dOpen.Size = New System.Drawing.Size(54, 28)
        Me.dOpen.Text = "開く"
        '
        'dSaveFull
        '
        Me.dSaveFull.ForeColor = System.Drawing.Color.White
        Me.dSaveFull.Image = CType(resources.GetObject("dSaveFull.Image"), System.Drawing.Image)
        Me.dSaveFull.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.dSaveFull.Name = "dSaveFull"
        Me.dSaveFull.Size = New System.Drawing.Size(129, 28)
        Me.dSaveFull.Text = "保存してエクスポート"
        '
        'dSetting
        '
        Me.dSetting.ForeColor = System.Drawing.Color.White
        Me.dSetting.Image = CType(resources.GetObject("dSetting.Image"), System.Drawing.Image)
        Me.dSetting.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.dSetting.Name = "dSetting"
        Me.dSetting.Size = New System.Drawing.Size(59, 28)
        Me.dSetting.Text = "設定"
        Me.dSetting.Visible = False
        '
        'dText
        '
        Me.dText.AcceptsReturn = True
        Me.dText.AcceptsTab = True
        Me.dText.ContextMenuStrip = Me.mnuTextBoxContext
        Me.dText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dText.Location = New System.Drawing.Point(0, 29)
        Me.dText.Multiline = True
        Me.dText.Name = "dText"
        Me.dText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.dText.Size = New System.Drawing.Size(880, 632)
        Me.dText.TabIndex = 9
        Me.dText.Tag = "Main"
        Me.dText.WordWrap = False
        '
        'mnuTextBoxContext
        '
        Me.mnuTextBoxContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuText_Insert, Me.mnuText_IncludeInsert, Me.ToolStripMenuItem4, Me.mnuText_Undo, Me.ToolStripSeparator1, Me.mnuText_Cut, Me.mnuText_Copy, Me.mnuText_Paste, Me.mnuText_Delete, Me.ToolStripMenuItem3, Me.mnuText_SelectAll})
        Me.mnuTextBoxContext.Name = "mnuTextBoxContext"
        Me.mnuTextBoxContext.Size = New System.Drawing.Size(163, 198)
        '
        'mnuText_Insert
        '
        Me.mnuText_Insert.Name = "mnuText_Insert"
        Me.mnuText_Insert.Size = New System.Drawing.Size(162, 22)
        Me.mnuText_Insert.Text = "パターン挿入(&P)"
        '
        'mnuText_IncludeInsert
        '
        Me.mnuText_IncludeInsert.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DummyToolStripMenuItem})
        Me.mnuText_IncludeInsert.Name = "mnuText_IncludeInsert"
        Me.mnuText_IncludeInsert.Size = New System.Drawing.Size(162, 22)
        Me.mnuText_IncludeInsert.Text = "インクルード挿入(&I)"
        '
        'DummyToolStripMenuItem
        '
        Me.DummyToolStripMenuItem.Name = "DummyToolStripMenuItem"
        Me.DummyToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.DummyToolStripMenuItem.Text = "dummy"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(159, 6)
        '
        'mnuText_Undo
        '
        Me.mnuText_Undo.Name = "mnuText_Undo"
        Me.mnuText_Undo.Size = New System.Drawing.Size(162, 22)
        Me.mnuText_Undo.Text = "元に戻す(&)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(159, 6)
        '
        'mnuText_Cut
        '
        Me.mnuText_Cut.Name = "mnuText_Cut"
        Me.mnuText_Cut.Size = New System.Drawing.Size(162, 22)
        Me.mnuText_Cut.Text = "切り取り(&T)"
        '
        'mnuText_Copy
        '
        Me.mnuText_Copy.Name = "mnuText_Copy"
        Me.mnuText_Copy.Size = New System.Drawing.Size(162, 22)
        Me.mnuText_Copy.Text = "ｺﾋﾟｰ(&C)"
        '
        'mnuText_Paste
        '
        Me.mnuText_Paste.Name = "mnuText_Paste"
        Me.mnuText_Paste.Size = New System.Drawing.Size(162, 22)
        Me.mnuText_Paste.Text = "貼り付け(&P)"
        '
        'mnuText_Delete
        '
        Me.mnuText_Delete.Name = "mnuText_Delete"
        Me.mnuText_Delete.Size = New System.Drawing.Size(162, 22)
        Me.mnuText_Delete.Text = "削除(&D)"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(159, 6)
        '
        'mnuText_SelectAll
        '
        Me.mnuText_SelectAll.Name = "mnuText_SelectAll"
        Me.mnuText_SelectAll.Size = New System.Drawing.Size(162, 22)
        Me.mnuText_SelectAll.Text = "全て選択(&A)"
        '
        'dToolbar
        '
        Me.dToolbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dToolbar.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.dToolbar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel5, Me.dIndex, Me.ToolStripLabel7, Me.dName, Me.ToolStripLabel8, Me.dDescription, Me.ToolStripButton3})
        Me.dToolbar.Location = New System.Drawing.Point(0, 0)
        Me.dToolbar.Name = "dToolbar"
        Me.dToolbar.Size = New System.Drawing.Size(880, 29)
        Me.dToolbar.TabIndex = 8
        Me.dToolbar.Text = "ToolStrip3"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Font = New System.Drawing.Font("Yu Gothic UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel5.ForeColor = System.Drawing.Color.White
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(63, 26)
        Me.ToolStripLabel5.Text = "Index："
        '
        'dIndex
        '
        Me.dIndex.AutoSize = False
        Me.dIndex.Font = New System.Drawing.Font("Yu Gothic UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dIndex.ForeColor = System.Drawing.Color.White
        Me.dIndex.Name = "dIndex"
        Me.dIndex.Size = New System.Drawing.Size(50, 22)
        Me.dIndex.Text = "0"
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Font = New System.Drawing.Font("Yu Gothic UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel7.ForeColor = System.Drawing.Color.White
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(68, 26)
        Me.ToolStripLabel7.Text = "Name："
        '
        'dName
        '
        Me.dName.BackColor = System.Drawing.Color.Gainsboro
        Me.dName.Font = New System.Drawing.Font("Yu Gothic UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dName.Name = "dName"
        Me.dName.Size = New System.Drawing.Size(150, 29)
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Font = New System.Drawing.Font("Yu Gothic UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel8.ForeColor = System.Drawing.Color.White
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(105, 26)
        Me.ToolStripLabel8.Text = "Description："
        '
        'dDescription
        '
        Me.dDescription.BackColor = System.Drawing.Color.Gainsboro
        Me.dDescription.Font = New System.Drawing.Font("Yu Gothic UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dDescription.Name = "dDescription"
        Me.dDescription.Size = New System.Drawing.Size(300, 29)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButton3.Text = "ToolStripButton2"
        Me.ToolStripButton3.Visible = False
        '
        'mnuButton
        '
        Me.mnuButton.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuButton_Cut, Me.mnuButton_Copy, Me.mnuButton_Paste})
        Me.mnuButton.Name = "mnuButton"
        Me.mnuButton.Size = New System.Drawing.Size(116, 70)
        '
        'mnuButton_Cut
        '
        Me.mnuButton_Cut.Image = CType(resources.GetObject("mnuButton_Cut.Image"), System.Drawing.Image)
        Me.mnuButton_Cut.Name = "mnuButton_Cut"
        Me.mnuButton_Cut.Size = New System.Drawing.Size(115, 22)
        Me.mnuButton_Cut.Text = "切り取り"
        '
        'mnuButton_Copy
        '
        Me.mnuButton_Copy.Image = CType(resources.GetObject("mnuButton_Copy.Image"), System.Drawing.Image)
        Me.mnuButton_Copy.Name = "mnuButton_Copy"
        Me.mnuButton_Copy.Size = New System.Drawing.Size(115, 22)
        Me.mnuButton_Copy.Text = "コピー"
        '
        'mnuButton_Paste
        '
        Me.mnuButton_Paste.Image = CType(resources.GetObject("mnuButton_Paste.Image"), System.Drawing.Image)
        Me.mnuButton_Paste.Name = "mnuButton_Paste"
        Me.mnuButton_Paste.Size = New System.Drawing.Size(115, 22)
        Me.mnuButton_Paste.Text = "貼り付け"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1234, 709)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ATEM Mini マクロエディタ"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel_Buttons.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.dMinor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dMajor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.mnuTextBoxContext.ResumeLayout(False)
        Me.dToolbar.ResumeLayout(False)
        Me.dToolbar.PerformLayout()
        Me.mnuButton.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents mnuFile As ToolStripMenuItem
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents BT19 As Button
    Friend WithEvents BT15 As Button
    Friend WithEvents BT07 As Button
    Friend WithEvents BT11 As Button
    Friend WithEvents BT03 As Button
    Friend WithEvents BT18 As Button
    Friend WithEvents BT14 As Button
    Friend WithEvents BT06 As Button
    Friend WithEvents BT10 As Button
    Friend WithEvents BT02 As Button
    Friend WithEvents BT17 As Button
    Friend WithEvents BT13 As Button
    Friend WithEvents BT16 As Button
    Friend WithEvents BT05 As Button
    Friend WithEvents BT12 As Button
    Friend WithEvents BT04 As Button
    Friend WithEvents BT09 As Button
    Friend WithEvents BT08 As Button
    Friend WithEvents BT01 As Button
    Friend WithEvents BT00 As Button
    Friend WithEvents PG04 As Button
    Friend WithEvents PG03 As Button
    Friend WithEvents PG02 As Button
    Friend WithEvents PG01 As Button
    Friend WithEvents PG00 As Button
    Friend WithEvents Panel_Buttons As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents dProduct As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents dMinor As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents dMajor As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents dNew As ToolStripButton
    Friend WithEvents dOpen As ToolStripButton
    Friend WithEvents dSaveFull As ToolStripButton
    Friend WithEvents dSetting As ToolStripButton
    Friend WithEvents dToolbar As ToolStrip
    Friend WithEvents ToolStripLabel5 As ToolStripLabel
    Friend WithEvents dIndex As ToolStripLabel
    Friend WithEvents ToolStripLabel7 As ToolStripLabel
    Friend WithEvents dName As ToolStripTextBox
    Friend WithEvents ToolStripLabel8 As ToolStripLabel
    Friend WithEvents dDescription As ToolStripTextBox
    Friend WithEvents ToolStripButton3 As ToolStripButton
    Friend WithEvents mnuEdit As ToolStripMenuItem
    Friend WithEvents mnuNew As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents mnuSaveFull As ToolStripMenuItem
    Friend WithEvents SBP1 As ToolStripStatusLabel
    Friend WithEvents SBP2 As ToolStripStatusLabel
    Friend WithEvents dTest As ToolStripMenuItem
    Friend WithEvents mnuOpen As ToolStripMenuItem
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents mnuSetting As ToolStripMenuItem
    Friend WithEvents mnuSetting_TextBox As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents dText As TextBox
    Friend WithEvents mnuTextBoxContext As ContextMenuStrip
    Friend WithEvents mnuText_Insert As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As ToolStripSeparator
    Friend WithEvents mnuText_Undo As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents mnuText_Cut As ToolStripMenuItem
    Friend WithEvents mnuText_Copy As ToolStripMenuItem
    Friend WithEvents mnuText_Paste As ToolStripMenuItem
    Friend WithEvents mnuText_Delete As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripSeparator
    Friend WithEvents mnuText_SelectAll As ToolStripMenuItem
    Friend WithEvents mnuText_IncludeInsert As ToolStripMenuItem
    Friend WithEvents DummyToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuView As ToolStripMenuItem
    Friend WithEvents パタンファイルPToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents パターングループファイルGToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuButton As ContextMenuStrip
    Friend WithEvents mnuButton_Cut As ToolStripMenuItem
    Friend WithEvents mnuButton_Copy As ToolStripMenuItem
    Friend WithEvents mnuButton_Paste As ToolStripMenuItem
    Friend WithEvents mnuIncludeEdit As ToolStripMenuItem
    Friend WithEvents mnuView_XML As ToolStripMenuItem
End Class
