''' <summary>
''' Previews font, colors and tab width on this form's own text box, starting from the main form's
''' text box, and applies them to the main form only when OK is clicked. The color and font buttons
''' and the tab combo change only the preview. TempTabPos holds the pending tab width until OK
''' copies it into TabPos, applies it to the main text box, and writes Font.ini and Setting.ini
''' under AppPath. Cancel just closes, leaving the main form and TabPos as they were.
''' </summary>
Public Class frmColor

    'TAB位置一時保存
    Dim TempTabPos As Integer = TabPos

    Private Sub frmColor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'メインフォームのフォント属性をコピーする
        dText.BackColor = frmMain.dText.BackColor
        dText.ForeColor = frmMain.dText.ForeColor
        dText.Font = frmMain.dText.Font
        '改行を含んだ状態でTAB設定する
        dText.Text = dText.Text.Replace("TAB1", vbTab & "TAB1")
        dText.Text = dText.Text.Replace("TAB2", vbTab & vbTab & "TAB2")
        dText.Text = dText.Text.Replace("TAB3", vbTab & vbTab & vbTab & "TAB3")
        'TAB位置
        TempTabPos = TabPos
        ' This raises TextChanged, which applies the tab width to the preview; TempTabPos is set
        ' first so both agree. The text goes to the combo box itself: Mono's ToolStripComboBox
        ' raises TextChanged before its combo box holds the new text.
        dTabPos.ComboBox.Text = TabPos
        P_SetTab(dText, TempTabPos)
    End Sub

    Private Sub dCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dCancel.Click
        Me.Close()
    End Sub

    Private Sub dOK_Click(sender As Object, e As EventArgs) Handles dOK.Click
        'メインフォームに設定を反映
        frmMain.dText.Font = dText.Font
        frmMain.dText.ForeColor = dText.ForeColor
        frmMain.dText.BackColor = dText.BackColor
        'フォントとカラーを保存する
        Dim sConverter = New FontConverter
        Dim sFontString = sConverter.ConvertToString(dText.Font)
        ' Font.ini holds only the font string, overwritten each time.
        My.Computer.FileSystem.WriteAllText(IO.Path.Combine(AppPath, "Font.ini"), sFontString, False)
        '設定を保存する
        Dim cConverter = New ColorConverter
        Dim sForeColor = cConverter.ConvertToString(dText.ForeColor)
        Dim sBackColor = cConverter.ConvertToString(dText.BackColor)
        ' TabPos changes only here, so edits in the combo are discarded unless OK is clicked.
        TabPos = TempTabPos
        P_SetTab(frmMain.dText, TabPos)
        ' Setting.ini is four CRLF-separated lines in this order: font, fore color, back color,
        ' tab width.
        My.Computer.FileSystem.WriteAllText(IO.Path.Combine(AppPath, "Setting.ini"), sFontString & vbCrLf & sForeColor & vbCrLf & sBackColor & vbCrLf & TabPos, False)
        'フォームを終了
        Close()
    End Sub

    Private Sub dForeColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dForeColor.Click
        Dim dlg = New ColorDialog
        dlg.Color = dText.ForeColor
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            dText.ForeColor = dlg.Color
        End If
    End Sub

    Private Sub dBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dBackColor.Click
        Dim dlg = New ColorDialog
        dlg.Color = dText.BackColor
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            dText.BackColor = dlg.Color
        End If
    End Sub

    Private Sub dFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dFont.Click
        Dim dlg = New FontDialog
        dlg.Font = dText.Font
        dlg.Color = dText.ForeColor
        ' Only fixed-pitch fonts between 10 and 72 points can be picked.
        dlg.MaxSize = 72
        dlg.MinSize = 10
        dlg.FontMustExist = True
        dlg.AllowVerticalFonts = False
        dlg.ShowColor = True
        dlg.ShowEffects = False
        dlg.FixedPitchOnly = True
        dlg.AllowVectorFonts = True
        ' On Cancel the preview keeps its current font and color.
        If dlg.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        dText.Font = dlg.Font
        dText.ForeColor = dlg.Color
    End Sub

    Private Sub dTabPos_TextChanged(sender As Object, e As EventArgs) Handles dTabPos.TextChanged
        '数値以外が入力された時エラー
        ' A width too large for P_SetTab's Integer dialog units (4 a character) is refused too.
        If Not IsNumeric(dTabPos.Text) OrElse Math.Abs(CDbl(dTabPos.Text)) > Integer.MaxValue \ 4 Then
            MsgBox("タブ間隔は数値で指定してください", MsgBoxStyle.Critical)
            ' Resetting the combo raises this handler again with a valid value, so typing "abc"
            ' ends with the saved width back in the preview; likewise 536870912 exceeds
            ' Integer.MaxValue \ 4 = 536870911 and is refused.
            dTabPos.ComboBox.Text = TabPos
        End If
        'UIでタブがずれる場合があるため、表示の方だけ反映
        TempTabPos = dTabPos.Text
        P_SetTab(dText, TempTabPos)
    End Sub
End Class
