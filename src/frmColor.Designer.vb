<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmColor
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmColor))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.dOK = New System.Windows.Forms.ToolStripButton()
        Me.dCancel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.dFont = New System.Windows.Forms.ToolStripButton()
        Me.dForeColor = New System.Windows.Forms.ToolStripButton()
        Me.dBackColor = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.dTabPos = New System.Windows.Forms.ToolStripComboBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.dText = New System.Windows.Forms.TextBox()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.dOK, Me.dCancel, Me.ToolStripSeparator1, Me.dFont, Me.dForeColor, Me.dBackColor, Me.ToolStripSeparator2, Me.ToolStripLabel1, Me.dTabPos})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(445, 31)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'dOK
        '
        Me.dOK.Image = CType(resources.GetObject("dOK.Image"), System.Drawing.Image)
        Me.dOK.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.dOK.Name = "dOK"
        Me.dOK.Size = New System.Drawing.Size(51, 28)
        Me.dOK.Text = "OK"
        '
        'dCancel
        '
        Me.dCancel.Image = CType(resources.GetObject("dCancel.Image"), System.Drawing.Image)
        Me.dCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.dCancel.Name = "dCancel"
        Me.dCancel.Size = New System.Drawing.Size(70, 28)
        Me.dCancel.Text = "Cancel"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'dFont
        '
        Me.dFont.Image = CType(resources.GetObject("dFont.Image"), System.Drawing.Image)
        Me.dFont.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.dFont.Name = "dFont"
        Me.dFont.Size = New System.Drawing.Size(68, 28)
        Me.dFont.Text = "フォント"
        '
        'dForeColor
        '
        Me.dForeColor.Image = CType(resources.GetObject("dForeColor.Image"), System.Drawing.Image)
        Me.dForeColor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.dForeColor.Name = "dForeColor"
        Me.dForeColor.Size = New System.Drawing.Size(71, 28)
        Me.dForeColor.Text = "文字色"
        '
        'dBackColor
        '
        Me.dBackColor.Image = CType(resources.GetObject("dBackColor.Image"), System.Drawing.Image)
        Me.dBackColor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.dBackColor.Name = "dBackColor"
        Me.dBackColor.Size = New System.Drawing.Size(71, 28)
        Me.dBackColor.Text = "背景色"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripLabel1.Text = "TAB"
        '
        'dTabPos
        '
        Me.dTabPos.AutoSize = False
        Me.dTabPos.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.dTabPos.Name = "dTabPos"
        Me.dTabPos.Size = New System.Drawing.Size(40, 23)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 262)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(445, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(430, 17)
        Me.ToolStripStatusLabel1.Spring = True
        '
        'dText
        '
        Me.dText.AcceptsReturn = True
        Me.dText.AcceptsTab = True
        Me.dText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dText.Location = New System.Drawing.Point(0, 31)
        Me.dText.Multiline = True
        Me.dText.Name = "dText"
        Me.dText.Size = New System.Drawing.Size(445, 231)
        Me.dText.TabIndex = 2
        Me.dText.Text = "サンプルテキスト" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sample Text" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TAB1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TAB2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TAB3"
        '
        'frmColor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(445, 284)
        Me.Controls.Add(Me.dText)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmColor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "色の設定"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents dOK As System.Windows.Forms.ToolStripButton
    Friend WithEvents dCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dForeColor As System.Windows.Forms.ToolStripButton
    Friend WithEvents dBackColor As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dFont As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents dTabPos As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents dText As System.Windows.Forms.TextBox
End Class
