' Main editor window for a project of macro slots kept in XMLM.Mcros. The slots are shown twenty
' at a time on the BT buttons and paged by the PG buttons, and CurIndex names the slot whose name,
' description and body sit in dName, dDescription and dText. Before a handler changes the selected
' slot, it writes those fields back into XMLM.Mcros(CurIndex), so the array is the store and the
' fields are only a view. Saving first checks the slots and asks for a project file and an export
' path, then calls XMLM_Save. After that, P_SaveXML fills Template.xml with one Macro element per
' used slot, expanding INCLUDE tags from files in IncludePath. Patterns.txt and Group.txt build a
' nested insert menu for the text box, and the Clip_ fields carry one slot from one button to
' another.
Option Explicit On
Imports System.ComponentModel
Imports System.IO
Imports System.Text.RegularExpressions

Public Class frmMain
    ''' <summary>
    ''' The twenty slot buttons BT00 to BT19, in name order. A button's position in this list equals
    ''' the two digits in its name, which the click and context-menu handlers parse to find the slot
    ''' on the current page.
    ''' </summary>
    Public BT As List(Of Button) = New List(Of Button)
    ''' <summary>
    ''' Orange used for the text and border of the selected slot button and the selected page
    ''' button; every other button gets white text and a black border.
    ''' </summary>
    Public BT_Color_Selected As Color = Color.FromArgb(235, 110, 0)
    Public BT_Color_UNSelected As Color = Color.Black

    ''' <summary>
    ''' The five page buttons PG00 to PG04. At twenty slots per page they reach slots 0 to 99, so
    ''' P_PGSelect on page 4 reads XMLM.Mcros up to index 99.
    ''' </summary>
    Public PG As List(Of Button) = New List(Of Button)

    ''' <summary>
    ''' Absolute slot being edited (PageIndex * 20 + button position), or -1 when none is selected.
    ''' At -1 the write-back blocks are skipped and the TextChanged handlers store nothing.
    ''' </summary>
    Public CurIndex As Integer = -1
    ''' <summary>
    ''' Page shown on the slot buttons, 0 to 4, set only by P_PGSelect.
    ''' </summary>
    Public PageIndex As Integer = 0

    Public outerTemplate As String = ""

    Private CurTab As Integer = 0
    ''' <summary>
    ''' One Name=Value pair parsed from an INCLUDE tag by P_GetIncludeParam.
    ''' </summary>
    Private Structure StringList
        Public Name As String
        Public Value As String
    End Structure

    ''' <summary>
    ''' One block from Patterns.txt. Group is matched against the Tag of a Group.txt menu item, Name
    ''' is the menu caption, and Text holds the lines that follow the block's header line.
    ''' </summary>
    Public Structure PatternsStruct
        Public Group As String
        Public Name As String
        Public Text() As String
    End Structure
    ''' <summary>
    ''' Filled by P_getPatternFile; empty until then.
    ''' </summary>
    Private Patterns() As PatternsStruct

    ''' <summary>
    ''' One slot held by the button context menu's Cut and Copy. Paste is offered only while both
    ''' Clip_Text and Clip_Name are non-empty.
    ''' </summary>
    Private Clip_Text As String = ""
    Private Clip_Name As String = ""
    Private Clip_Description As String = ""

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Appends the assembly's major, minor and build numbers to the window caption.
        Me.Text = $"{Me.Text} Ver.{My.Application.Info.Version.Major}.{My.Application.Info.Version.Minor}.{My.Application.Info.Version.Build}"

        ' Must run first, because it creates XMLM, which every later slot access dereferences.
        Call P_ButtonsInit()
        outerTemplate = My.Computer.FileSystem.ReadAllText(IO.Path.Combine(AppPath, "Template.xml"))
        ' The editing controls stay disabled until P_New or P_Open enables them, so no slot can be
        ' edited before a project exists.
        Panel_Buttons.Enabled = False
        dToolbar.Enabled = False
        dText.Enabled = False
        dSaveFull.Enabled = False

        Call WindowRect_Load()
        With WindowRect.WindowRect
            Me.Left = .Left
            Me.Top = .Top
            Me.Width = .Width
            Me.Height = .Height
        End With
        Dim tfn As String = IO.Path.Combine(AppPath, "Setting.ini")
        If (IO.File.Exists(tfn)) Then
            Dim wkBuff As String
            wkBuff = My.Computer.FileSystem.ReadAllText(tfn)
            ' Setting.ini must split on CR into exactly four entries: font, text color, back color
            ' and the value for TabPos. Any other count skips all four, so a trailing line break,
            ' which adds a fifth entry, leaves the defaults in place.
            Dim wkBuffs = wkBuff.Split(vbCr)
            If wkBuffs.Length = 4 Then
                Dim FC = New FontConverter
                dText.Font = FC.ConvertFromString(wkBuffs(0))

                Dim CC = New ColorConverter
                dText.ForeColor = CC.ConvertFromString(wkBuffs(1))
                dText.BackColor = CC.ConvertFromString(wkBuffs(2))
                ' TabPos is kept for later: mnuView_DropDownItemClicked applies it to every view
                ' window through P_SetTab.
                TabPos = wkBuffs(3)
                Call P_SetTab(dText, TabPos)

            End If
        End If 'If (IO.File.Exists(tfn)) 
        ' Both calls read their files from AppPath without an existence check, so a missing
        ' Patterns.txt, Group.txt or ProductList.txt makes ReadAllText throw during load.
        Call P_getPatternFile()
        Call P_ProductListInit()
        ' Mono lays out a ToolStripTextBox at a preferred width of 0, and gives a TextBox its own
        ' context menu, which it shows instead of the ContextMenuStrip.
        dName.TextBox.MinimumSize = New Size(150, 0)
        dDescription.TextBox.MinimumSize = New Size(300, 0)
        dText.ContextMenu = Nothing
    End Sub

    Private Sub P_ButtonsInit()
        ' The list order has to match the digits in the button names, because BT(wkIndex) is
        ' looked up from those digits.
        BT = New List(Of Button)({BT00, BT01, BT02, BT03, BT04, BT05, BT06, BT07, BT08, BT09, BT10, BT11, BT12, BT13, BT14, BT15, BT16, BT17, BT18, BT19})
        For index = 0 To BT.Count - 1
            AddHandler BT(index).Click, AddressOf BT_Click
            BT(index).Tag = ""
            ' Tag is empty here, so the buttons start as "00:" through "19:" until P_PGSelect
            ' fills in the slot names.
            BT(index).Text = $"{Format(index, "00")}:{BT(index).Tag}"
            BT(index).FlatStyle = FlatStyle.Flat
            BT(index).FlatAppearance.BorderColor = BT_Color_UNSelected
            BT(index).FlatAppearance.BorderSize = 1
            ' All slot buttons share mnuButton; its SourceControl tells the menu handlers which
            ' button was right-clicked.
            BT(index).ContextMenuStrip = mnuButton
        Next

        PG = New List(Of Button)({PG00, PG01, PG02, PG03, PG04})
        For index = 0 To PG.Count - 1
            AddHandler PG(index).Click, AddressOf PG_Click
            PG(index).FlatStyle = FlatStyle.Flat
            PG(index).FlatAppearance.BorderColor = BT_Color_UNSelected
            PG(index).FlatAppearance.BorderSize = 1
        Next
        XMLM = New clsXMLM
    End Sub

    Private Sub P_ProductListInit()
        ' Each CRLF-separated line becomes a dropdown entry, so a trailing line break adds an
        ' empty entry.
        Dim ProductList As String() = Split(My.Computer.FileSystem.ReadAllText(Path.Combine(AppPath, "ProductList.txt")), vbCrLf)
        dProduct.Items.Clear()
        dProduct.Items.AddRange(ProductList)
    End Sub
    '----------------------------------------------------------------
    Private Sub frmMain_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' A changed project is detected by saving to tempXMLM.xml and comparing it byte for byte
        ' with the project file. This check runs only once the project file has been written; the
        ' body of the open macro is written back first, as in BT_Click.
        If IO.File.Exists(XMLMFile) Then
            If (CurIndex <> -1) Then
                XMLM.Mcros(CurIndex).Body = dText.Text
            End If
            Dim tfn As String = IO.Path.Combine(AppPath, "tempXMLM.xml")
            XMLM_Save(tfn)
            If Not CompareFiles(XMLMFile, tfn) Then
                If MsgBox("XMLMファイルの変更が保存されていませんがこのまま終了しますか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) =
                            MsgBoxResult.Cancel Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If
        ' Reached only when closing goes ahead, because a cancel exits above, so the window bounds
        ' are saved just once, at the real close.
        WindowRect.WindowRect = New Rectangle(Me.Left, Me.Top, Me.Width, Me.Height)
        Call WindowRect_Save()
    End Sub

    ''' <summary>
    ''' Returns True only when both files have the same length and every byte pair matches. Files of
    ''' different lengths return False without being opened, and the first differing byte stops the
    ''' read loop.
    ''' </summary>
    Private Function CompareFiles(file1 As String, file2 As String) As Boolean
        Dim bResult As Boolean = False
        With My.Computer.FileSystem
            If .GetFileInfo(file1).Length = .GetFileInfo(file2).Length Then
                Using fs1 As New FileStream(file1, FileMode.Open)
                    Using fs2 As New FileStream(file2, FileMode.Open)
                        Dim b1 As Integer = fs1.ReadByte()
                        Dim b2 As Integer = fs2.ReadByte()
                        While b1 >= 0 AndAlso b2 >= 0
                            If b1 <> b2 Then
                                bResult = False
                                Exit While
                            Else
                                bResult = True
                            End If
                            b1 = fs1.ReadByte()
                            b2 = fs2.ReadByte()
                        End While
                    End Using
                End Using
            End If
        End With
        Return bResult
    End Function

    ''' <summary>
    ''' Stores the open slot's fields, then selects the clicked one. For example, clicking BT07
    ''' while on page 2 parses "07" from the name, giving CurIndex 7 + 2 * 20 = 47.
    ''' </summary>
    Private Sub BT_Click(sender As Object, e As EventArgs)
        If (CurIndex <> -1) Then
            XMLM.Mcros(CurIndex).Name = dName.Text
            XMLM.Mcros(CurIndex).Description = dDescription.Text
            XMLM.Mcros(CurIndex).Body = dText.Text
        End If

        ' Every slot button is reset first, so only the clicked one ends up highlighted.
        For Each tbutton In BT
            tbutton.ForeColor = Color.White
            tbutton.FlatAppearance.BorderColor = BT_Color_UNSelected
        Next
        Dim wkIndex As Integer = CInt(CType(sender, Button).Name.Substring(2, 2))
        CurIndex = wkIndex + PageIndex * 20
        BT(wkIndex).ForeColor = BT_Color_Selected
        BT(wkIndex).FlatAppearance.BorderColor = BT_Color_Selected

        ' CurIndex is set before the fields are loaded. The resulting TextChanged events therefore
        ' write the loaded values back into the new slot, unchanged, rather than copying them over
        ' the previous slot.
        dIndex.Text = CStr(CurIndex)
        dName.Text = XMLM.Mcros(CurIndex).Name
        dDescription.Text = XMLM.Mcros(CurIndex).Description
        dText.Text = XMLM.Mcros(CurIndex).Body
    End Sub

    ''' <summary>
    ''' The page number comes from the button name after "PG", so PG03 selects page 3.
    ''' </summary>
    Private Sub PG_Click(sender As Object, e As EventArgs)
        For Each tbutton In PG
            tbutton.ForeColor = Color.White
            tbutton.FlatAppearance.BorderColor = BT_Color_UNSelected
        Next

        CType(sender, Button).ForeColor = BT_Color_Selected
        CType(sender, Button).FlatAppearance.BorderColor = BT_Color_Selected

        Dim cname As String = CType(sender, Button).Name.Substring(2)
        P_PGSelect(CInt(cname))
    End Sub

    ''' <summary>
    ''' Relabels the twenty slot buttons for the page as "NN:name" using absolute slot numbers. On
    ''' page 1, BT05 shows slot 25 as "25:" plus that slot's name. The edit fields are left alone,
    ''' so CurIndex may lie on another page.
    ''' </summary>
    Private Sub P_PGSelect(uIndex As Integer)
        PageIndex = uIndex
        For index As Integer = 0 To 19
            Dim wkIndex As Integer = index + PageIndex * 20
            BT(index).Text = Format(wkIndex, "00") & ":" & XMLM.Mcros(wkIndex).Name
        Next index

        For Each tbutton In BT
            tbutton.ForeColor = Color.White
            tbutton.FlatAppearance.BorderColor = BT_Color_UNSelected
        Next

        ' The highlight returns only when the selected slot is on this page. Slot 47, for example,
        ' is on page 47 \ 20 = 2 and uses button 47 Mod 20 = 7.
        If CurIndex >= 0 AndAlso CurIndex \ 20 = PageIndex Then
            BT(CurIndex Mod 20).ForeColor = BT_Color_Selected
            BT(CurIndex Mod 20).FlatAppearance.BorderColor = BT_Color_Selected
        End If
    End Sub
    Private Sub dNew_Click(sender As Object, e As EventArgs) Handles dNew.Click
        Call P_New()
    End Sub

    Private Sub mnuNew_Click(sender As Object, e As EventArgs) Handles mnuNew.Click
        Call P_New()
    End Sub

    ''' <summary>
    ''' Empties every slot in place rather than replacing the array, and sets CurIndex to -1, so
    ''' nothing is edited until a slot button is clicked.
    ''' </summary>
    Private Sub P_New()
        For Each tcMcro As clsMcro In XMLM.Mcros
            With tcMcro
                .Name = ""
                .Description = ""
                .Body = ""
            End With
        Next

        CurIndex = -1
        dSaveFull.Enabled = True
        dToolbar.Enabled = True
        dText.Enabled = True
        Panel_Buttons.Enabled = True
        ' Once a project is started or opened, New stays disabled for the rest of the session.
        mnuNew.Enabled = False
        dNew.Enabled = False

    End Sub

    ''' <summary>
    ''' Keeps the slot name live as it is typed. The button label is updated only when the slot is
    ''' on the shown page; for CurIndex 47 on page 2, 40 &lt;= 47 &lt; 60, so BT(7) is relabelled.
    ''' </summary>
    Private Sub dName_TextChanged(sender As Object, e As EventArgs) Handles dName.TextChanged
        If CurIndex >= 0 Then
            XMLM.Mcros(CurIndex).Name = dName.Text
            If (CurIndex >= PageIndex * 20) And (CurIndex < (PageIndex + 1) * 20) Then
                BT(CurIndex - PageIndex * 20).Text = $"{Format(CurIndex, "00")}:{dName.Text}"
            End If
        End If
    End Sub
    ''' <summary>
    ''' The description is stored on every keystroke, but the body in dText is not. It reaches
    ''' XMLM.Mcros only at the write-backs in the slot switch, save, close and clip handlers.
    ''' </summary>
    Private Sub dDescription_TextChanged(sender As Object, e As EventArgs) Handles dDescription.TextChanged
        If CurIndex >= 0 Then
            XMLM.Mcros(CurIndex).Description = dDescription.Text
        End If
    End Sub

    Private Sub dSaveFull_Click(sender As Object, e As EventArgs) Handles dSaveFull.Click
        Call P_SaveFull()
    End Sub

    Private Sub mnuSaveFull_Click(sender As Object, e As EventArgs) Handles mnuSaveFull.Click
        Call P_SaveFull()
    End Sub

    ''' <summary>
    ''' The body is stored before the check, so the check sees the text being edited. A failed
    ''' check, or cancelling either file dialog, returns before anything is written. The project
    ''' file is saved before the XML export.
    ''' </summary>
    Private Sub P_SaveFull()
        If (CurIndex <> -1) Then
            XMLM.Mcros(CurIndex).Body = dText.Text
        End If

        If Not P_SaveFullCheck() Then Exit Sub

        ' Once chosen, the two paths stay in XMLMFile and XMLFile, so later saves overwrite the
        ' same files without asking again.
        XMLMFile = P_GetXMLMFile()
        If XMLMFile = "" Then Exit Sub
        XMLFile = P_GetXMLFile()
        If XMLFile = "" Then Exit Sub
        SBP1.Text = $"MED3File={XMLMFile}"
        SBP2.Text = $"XMLFile={XMLFile}"

        XMLM.Product = dProduct.Text
        XMLM.Major = dMajor.Value
        XMLM.Minor = dMinor.Value
        XMLM.XMLFile = XMLFile

        Call XMLM_Save()
        Call P_SaveXML()
    End Sub

    ''' <summary>
    ''' Shows the dialog only when no project file has been chosen yet. Cancelling returns "", which
    ''' P_SaveFull treats as an abort.
    ''' </summary>
    Private Function P_GetXMLMFile() As String
        If XMLMFile = "" Then
            Dim SaveFileDialog As New SaveFileDialog()
            SaveFileDialog.Title = "ATEMMCEdit3ファイル名の指定"
            SaveFileDialog.DefaultExt = ".MED3"
            SaveFileDialog.Filter = "ATEMMCEditファイル3|*.MED3|全てのファイル|*.*"
            SaveFileDialog.FilterIndex = 1
            If (SaveFileDialog.ShowDialog() = DialogResult.OK) Then
                Return SaveFileDialog.FileName
            Else
                Return ""
            End If
        Else
            Return XMLMFile
        End If
    End Function

    Private Function P_GetXMLFile() As String
        If XMLFile = "" Then
            Dim SaveFileDialog As New SaveFileDialog()
            SaveFileDialog.Title = "ATEマクロファイル名の指定"
            SaveFileDialog.DefaultExt = ".XML"
            SaveFileDialog.Filter = "ATEマクロファイル|*.XML|全てのファイル|*.*"
            SaveFileDialog.FilterIndex = 1
            ' Proposes the project's folder and base name, so a project saved as set.MED3 offers
            ' set, and the default extension turns it into set.XML.
            If XMLMFile <> "" Then
                SaveFileDialog.InitialDirectory = IO.Path.GetDirectoryName(XMLMFile)
                SaveFileDialog.FileName = IO.Path.GetFileNameWithoutExtension(XMLMFile)
            End If
            If (SaveFileDialog.ShowDialog() = DialogResult.OK) Then
                Return SaveFileDialog.FileName
            Else
                Return ""
            End If
        Else
            Return XMLFile
        End If
    End Function
    ''' <summary>
    ''' Returns False and shows a message unless at least one slot has content and every slot has
    ''' both a name and a body or neither. The description is never checked. All incomplete slots
    ''' are gathered into one message, such as "INDEX=03 ..." for slot 3.
    ''' </summary>
    Private Function P_SaveFullCheck() As Boolean
        Dim tAll As String = ""
        For Each tcMcro As clsMcro In XMLM.Mcros
            tAll &= tcMcro.Name
            tAll &= tcMcro.Body
        Next
        ' The joined text is empty only when every name and every body is empty.
        If tAll = "" Then
            MsgBox("内容が1件も指定されていません。", MsgBoxStyle.Critical)
            Return False
        Else
            Dim ErrorList As List(Of String) = New List(Of String)
            For index As Integer = 0 To XMLM.Mcros.Length - 1
                '未入力項目の確認
                If (XMLM.Mcros(index).Name = "") And (XMLM.Mcros(index).Body <> "") Then
                    ErrorList.Add($"INDEX={Format(index, "00")} 内容が指定されているのにNAMEが指定されていません")
                End If

                If (XMLM.Mcros(index).Name <> "") And (XMLM.Mcros(index).Body = "") Then
                    ErrorList.Add($"INDEX={Format(index, "00")} NAMEが指定されているのに内容が指定されていません")
                End If
            Next

            If ErrorList.Count > 0 Then
                MsgBox(Join(ErrorList.ToArray, vbCrLf), MsgBoxStyle.Critical)
                Return False
            End If
        End If

        Return True
    End Function

    '＜INCLUDE＞のタグをインクルード内容で置換する
    Private Sub P_SaveXML_X()
        Dim tSaveFull As String = My.Computer.FileSystem.ReadAllText(XMLMFile).Replace("&lt;", "<").Replace("&gt;", ">")
        Dim sp As Integer = InStr(tSaveFull, "<INCLUDE", CompareMethod.Text)
        Dim ep As Integer = 0
        Do While sp <> 0
            ep = InStr(sp, tSaveFull, ">", CompareMethod.Text)
            If ep <> 0 Then
                Dim includeString = tSaveFull.Substring(sp - 1, ep - sp + 1)
                Dim includeParams = P_GetIncludeParam(includeString)

                Dim includeFileName As String = ""
                For index As Integer = 0 To includeParams.Length - 1
                    If UCase(includeParams(index).Name) = "NAME" Then
                        includeFileName = includeParams(index).Value
                    End If
                Next

                Dim includeFullFileName = IO.Path.Combine(IncludePath, includeFileName)

                If Not IO.File.Exists(includeFullFileName) Then
                    MsgBox($"指定されたインクルードファイルが見つかりません{vbCrLf}{includeFullFileName}", MsgBoxStyle.Critical)
                    Exit Sub
                End If

                Dim includeRead As String = My.Computer.FileSystem.ReadAllText(includeFullFileName)
                For index As Integer = 0 To includeParams.Length - 1
                    If UCase(includeParams(index).Name) <> "NAME" Then
                        includeRead = includeRead.Replace($"##{includeParams(index).Name}##", includeParams(index).Value)
                    End If
                Next

                tSaveFull = tSaveFull.Replace(includeString, includeRead)

                sp = InStr(ep, tSaveFull, "<INCLUDE", CompareMethod.Text)
            Else
                sp = 0
            End If
        Loop
        My.Computer.FileSystem.WriteAllText(XMLFile, tSaveFull, False)
    End Sub

    'テンプレートから出力したXML
    Private Sub P_SaveXML()
        ' The template is read again from disk on each export, and its ##majorVersion##,
        ' ##minorVersion## and ##product## markers get the header values that P_SaveFull has just
        ' stored.
        Dim tSaveFull As String = My.Computer.FileSystem.ReadAllText(IO.Path.Combine(AppPath, "Template.xml"))
        tSaveFull = tSaveFull.Replace("##majorVersion##", XMLM.Major).
            Replace("##minorVersion##", XMLM.Minor).
            Replace("##product##", XMLM.Product)

        '2023/06/30 MCROSを直接使わずtMCROSを使うことでINCLUDEをパラメータで置き換えるように変更
        Dim tMcro As New List(Of clsMcro)
        ' Each slot is copied field by field into a new clsMcro. The loop below reads only these
        ' copies, and INCLUDE expansion returns new strings, so the stored bodies keep their tags.
        For index = 0 To UBound(XMLM.Mcros)
            tMcro.Add(New clsMcro)
            tMcro(tMcro.Count - 1).Name = XMLM.Mcros(index).Name
            tMcro(tMcro.Count - 1).Body = XMLM.Mcros(index).Body
            tMcro(tMcro.Count - 1).Description = XMLM.Mcros(index).Description
        Next

        Dim tMacros() As String = {}
        ' tIndex counts every slot, including skipped ones, so the index attribute is the slot
        ' number. If only slots 0 and 5 are used, the output has index="0" and index="5".
        Dim tIndex As Integer = -1
        For Each tcMcro As clsMcro In tMcro
            tIndex += 1
            ' A slot is skipped only when both name and body are empty; P_SaveFullCheck has
            ' already refused slots with just one of the two.
            If (tcMcro.Body = "") And (tcMcro.Name = "") Then
            Else
                ReDim Preserve tMacros(UBound(tMacros) + 1)
                tMacros(UBound(tMacros)) = P_IncludeParamReplace(tcMcro.Body, tIndex)
                ' The name and description are escaped for use in attributes, but the expanded
                ' body is inserted as it is, so its own markup becomes part of the exported XML.
                tMacros(UBound(tMacros)) = $"<Macro index=""{tIndex}"" name=""{Security.SecurityElement.Escape(tMcro(tIndex).Name)}"" description=""{Security.SecurityElement.Escape(tMcro(tIndex).Description)}"">{vbCrLf}{tMacros(UBound(tMacros))}{vbCrLf}</Macro>"
            End If
        Next
        ' The Macro elements are joined with CRLF in place of ##Macros##, and the export file is
        ' overwritten, not appended to.
        Dim tMacrosBuff = tSaveFull.Replace("##Macros##", Join(tMacros, vbCrLf))
        My.Computer.FileSystem.WriteAllText(XMLFile, tMacrosBuff, False)
    End Sub

    ''' <summary>
    ''' Replaces each INCLUDE tag in a body with the named file from IncludePath after substituting
    ''' its ##key## markers. For example, with a.txt holding "go ##X##", the tag &lt;INCLUDE
    ''' NAME=a.txt X=1 /&gt; becomes "go 1". ButtonIndex is used only in the warning text.
    ''' </summary>
    Private Function P_IncludeParamReplace(xBuff As String, ButtonIndex As Integer)
        Dim RetBuff As String = xBuff

        ' The tag name is matched case-insensitively, and the tag runs to the first ">" after its
        ' start.
        Dim sp As Integer = InStr(RetBuff, "<INCLUDE", CompareMethod.Text)
        Dim ep As Integer = 0
        Do While sp <> 0
            ep = InStr(sp, RetBuff, ">", CompareMethod.Text)
            If ep <> 0 Then
                Dim includeString = RetBuff.Substring(sp - 1, ep - sp + 1)
                Dim includeParams = P_GetIncludeParam(includeString)

                Dim includeFileName As String = ""
                For index As Integer = 0 To includeParams.Length - 1
                    If UCase(includeParams(index).Name) = "NAME" Then
                        includeFileName = includeParams(index).Value
                    End If
                Next

                Dim includeFullFileName = IO.Path.Combine(IncludePath, includeFileName)

                If Not IO.File.Exists(includeFullFileName) Then
                    MsgBox($"指定されたインクルードファイルが見つかりません{vbCrLf}{includeFullFileName}", MsgBoxStyle.Critical)
                    Return "Error"
                End If

                Dim includeRead As String = My.Computer.FileSystem.ReadAllText(includeFullFileName)
                For index As Integer = 0 To includeParams.Length - 1
                    ' Every parameter other than NAME replaces its ##key## marker in the file
                    ' text; NAME itself only chooses the file.
                    If UCase(includeParams(index).Name) <> "NAME" Then
                        includeRead = includeRead.Replace($"##{includeParams(index).Name}##", includeParams(index).Value)
                    End If
                Next

                '2023.06.30 INCLUDE内容で置換され忘れているタグがないかをチェックする
                Dim unReplacedParams As List(Of String) = P_GetIncludeParams(includeRead)
                ' Any ##name## still left after substitution is listed in a notice, but expansion
                ' still goes on and the markers stay in the output.
                If unReplacedParams.Count > 0 Then
                    MsgBox($"インクルードで置換指定が不足しているパラメータがあります{vbCrLf}ボタン{ButtonIndex} の {includeFileName} で{vbCrLf}{String.Join(vbCrLf, unReplacedParams)}{vbCrLf}{vbCrLf}このまま処理を進めますが動作は不正になると思われます", MsgBoxStyle.Information)
                End If
                '2023.06.30 チェック終り

                RetBuff = RetBuff.Replace(includeString, includeRead)

                ' The search resumes just after the inserted text, so INCLUDE tags inside an
                ' included file are never expanded.
                sp = InStr(sp + includeRead.Length, RetBuff, "<INCLUDE", CompareMethod.Text)
            Else
                sp = 0
            End If
        Loop
        Return RetBuff
    End Function

    ''' <summary>
    ''' Strips "&lt;" and "/&gt;", turns tabs into spaces, splits on spaces and keeps each token
    ''' containing "=". "&lt;INCLUDE NAME=a.txt X=1 /&gt;" yields NAME=a.txt and X=1. Values cannot
    ''' contain spaces, only the text between the first and second "=" is kept, and in a tag closed
    ''' by a bare "&gt;" the last value keeps that character.
    ''' </summary>
    Private Function P_GetIncludeParam(uString As String) As StringList()
        Dim RetStringList() As StringList = {}
        Dim tString() As String = Split(
                uString.Replace("<", "").
                Replace("/>", "").
                Replace(vbTab, " "), " ")
        For Each tBuff As String In tString
            If InStr(tBuff, "=") > 0 Then
                Dim tdumpString() As String = Split(tBuff, "=")
                ReDim Preserve RetStringList(UBound(RetStringList) + 1)
                RetStringList(UBound(RetStringList)).Name = tdumpString(0)
                RetStringList(UBound(RetStringList)).Value = tdumpString(1)
            End If
        Next
        Return RetStringList
    End Function
    Private Sub dTest_Click(sender As Object, e As EventArgs) Handles dTest.Click

        Dim tBuff As String = IO.File.ReadAllText(IO.Path.Combine(AppPath, "test.txt"))

        Dim retString() As String = P_Extracts(tBuff, "INCLUDE")

        For Each cString As String In retString
            Dim l = P_GetIncludeParam(cString)

            For Each tl In l

            Next

        Next
    End Sub

    Private Sub dOpen_Click(sender As Object, e As EventArgs) Handles dOpen.Click
        P_Open()
    End Sub
    Private Sub mnuOpen_Click(sender As Object, e As EventArgs) Handles mnuOpen.Click
        P_Open()
    End Sub

    ''' <summary>
    ''' The file must be chosen before XMLM_Load runs; cancelling leaves the current project and the
    ''' window unchanged.
    ''' </summary>
    Private Sub P_Open()
        Dim OpenFileDialog As New OpenFileDialog()
        OpenFileDialog.Title = "ATEMMCEditファイル名の指定"
        OpenFileDialog.DefaultExt = ".MED3"
        OpenFileDialog.Filter = "ATEMMCEdit3ファイル|*.MED3|全てのファイル|*.*"
        OpenFileDialog.FilterIndex = 0
        OpenFileDialog.CheckFileExists = True

        If (OpenFileDialog.ShowDialog() = DialogResult.OK) Then
            XMLMFile = OpenFileDialog.FileName
            SBP1.Text = $"MED3File={XMLMFile}"
        Else
            Exit Sub
        End If

        '開く場合ファイルの内容読み込み必須　 2023/10/11
        Call XMLM_Load()

        'Windows改行の対応　2023/06/30
        For index As Integer = 0 To XMLM.Mcros.Length - 1
            ' Every LF in a body gets a CR in front, so text loaded with bare LF breaks shows as
            ' separate lines in dText.
            XMLM.Mcros(index).Body = XMLM.Mcros(index).Body.Replace(vbLf, vbCrLf)
        Next

        dProduct.Text = XMLM.Product
        dMajor.Value = XMLM.Major
        dMinor.Value = XMLM.Minor
        SBP2.Text = $"XMLFile={XMLFile}"

        dSaveFull.Enabled = True
        dToolbar.Enabled = True
        dText.Enabled = True
        Panel_Buttons.Enabled = True
        mnuNew.Enabled = False
        dNew.Enabled = False

        ' Opening selects slot 0 on page 0. CurIndex is set before the fields are filled, so their
        ' TextChanged events write back to slot 0.
        CurIndex = 0
        Call P_PGSelect(0)
        dName.Text = XMLM.Mcros(CurIndex).Name
        dDescription.Text = XMLM.Mcros(CurIndex).Description
        dText.Text = XMLM.Mcros(CurIndex).Body
    End Sub

    Private Sub mnuSetting_TextBox_Click(sender As Object, e As EventArgs) Handles mnuSetting_TextBox.Click
        Dim frmColor = New frmColor
        frmColor.ShowDialog()
        Return
    End Sub

    Private Sub TabControl1_TabIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.TabIndexChanged

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Tab 0 shows the toolbar with black text; tab 1 hides it and shows blue text. Either
        ' choice overrides the text color loaded from Setting.ini.
        Select Case TabControl1.SelectedIndex
            Case 0
                dToolbar.Visible = True
                dText.ForeColor = Color.Black
            Case 1
                dToolbar.Visible = False
                dText.ForeColor = Color.Blue
        End Select
        CurTab = TabControl1.TabIndex

    End Sub

    Private Sub dOpenInclude_Click(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Returns True when the user may go on: either dText has nothing to undo, or the user confirms
    ''' with OK. Cancel gives False.
    ''' </summary>
    Private Function P_IsWrite() As Boolean
        If dText.CanUndo Then
            If MsgBox("現在の内容は保存されていませんが、保存せずに移動しますか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Ok Then
                Return True
            Else
                Return False
            End If
        End If
        Return True
    End Function

    Private Sub mnuIncludeEdit_Click(sender As Object, e As EventArgs)
        frmIncludeEdit.Show()
    End Sub

    ''' <summary>
    ''' A right-button press releases mouse capture on the control that raised it.
    ''' </summary>
    Private Sub P_TextBox_MouseDown(sender As Object, e As MouseEventArgs)
        If e.Button = MouseButtons.Right Then
            CType(sender, Control).Capture = False
        End If
    End Sub

    ''' <summary>
    ''' One context menu serves any TextBox it opens on; SourceControl names that box, and a source
    ''' control that is not a TextBox makes the cast throw. Cut, Copy and Delete need a selection,
    ''' and Undo needs something to undo.
    ''' </summary>
    Private Sub mnuTextBoxContext_Opening(sender As ContextMenuStrip, e As CancelEventArgs) Handles mnuTextBoxContext.Opening
        Dim tText As TextBox = CType(sender.SourceControl, TextBox)

        Dim canCC As Boolean = tText.SelectionLength > 0
        mnuText_Cut.Enabled = canCC
        mnuText_Copy.Enabled = canCC
        mnuText_Delete.Enabled = canCC

        Dim canUndo As Boolean = tText.CanUndo
        mnuText_Undo.Enabled = canUndo

    End Sub

    Private Sub mnuText_Undo_Click(sender As ToolStripMenuItem, e As EventArgs) Handles mnuText_Undo.Click
        ' For these top-level items, GetCurrentParent is the context menu itself, whose
        ' SourceControl is the text box that was clicked.
        Dim tText As TextBox = CType(CType(sender.GetCurrentParent, ContextMenuStrip).SourceControl, TextBox)
        tText.Undo()
    End Sub

    Private Sub mnuText_Cut_Click(sender As ToolStripMenuItem, e As EventArgs) Handles mnuText_Cut.Click
        Dim tText As TextBox = CType(CType(sender.GetCurrentParent, ContextMenuStrip).SourceControl, TextBox)
        ' Cut is enabled only when there is a selection, so the text passed to the clipboard is
        ' never empty here.
        Clipboard.SetText(tText.SelectedText)
        tText.Cut()
    End Sub

    Private Sub mnuText_Copy_Click(sender As ToolStripMenuItem, e As EventArgs) Handles mnuText_Copy.Click
        Dim tText As TextBox = CType(CType(sender.GetCurrentParent, ContextMenuStrip).SourceControl, TextBox)
        tText.Copy()
    End Sub

    Private Sub mnuText_Paste_Click(sender As ToolStripMenuItem, e As EventArgs) Handles mnuText_Paste.Click
        Dim tText As TextBox = CType(CType(sender.GetCurrentParent, ContextMenuStrip).SourceControl, TextBox)
        ' Only the clipboard's text is inserted, replacing the current selection.
        tText.Paste(Clipboard.GetText)
    End Sub

    Private Sub mnuText_Delete_Click(sender As ToolStripMenuItem, e As EventArgs) Handles mnuText_Delete.Click
        Dim tText As TextBox = CType(CType(sender.GetCurrentParent, ContextMenuStrip).SourceControl, TextBox)
        ' Pasting an empty string replaces the selection with nothing, which deletes it.
        tText.Paste("")
    End Sub

    Private Sub mnuText_SelectAll_Click(sender As ToolStripMenuItem, e As EventArgs) Handles mnuText_SelectAll.Click
        Dim tText As TextBox = CType(CType(sender.GetCurrentParent, ContextMenuStrip).SourceControl, TextBox)
        tText.SelectionStart = 0
        tText.SelectionLength = tText.TextLength
        Return
    End Sub
    '2023.10.10 新方式のパターンファイルに変更
    Private Sub P_getPatternFile()
        ' The insert submenu and the pattern array are rebuilt from scratch, so calling this again
        ' does not duplicate entries.
        mnuText_Insert.DropDownItems.Clear()

        Patterns = {}
        ReDim Patterns(-1)
        Dim PatternsFile As String = Path.Combine(AppPath, "Patterns.txt")
        Dim t = My.Computer.FileSystem.ReadAllText(PatternsFile)
        Dim w = Split(t, vbCrLf)
        For index = 0 To UBound(w)
            ' A line starting with "<#" opens a pattern, and the lines after it, up to the next
            ' header, form its text. A header like "<# 01@Hello #>" gives Group "01" and Name
            ' "Hello". Each header needs an "@", and lines before the first header are dropped.
            If w(index).Length > 1 AndAlso w(index).Substring(0, 2) = "<#" Then
                ReDim Preserve Patterns(UBound(Patterns) + 1)
                Dim wws() = Split(w(index).Replace("<#", "").Replace("#>", "").Trim, "@")
                Patterns(UBound(Patterns)).Group = wws(0)
                Patterns(UBound(Patterns)).Name = wws(1)
                ' Gives the new pattern an empty Text array, so the appends below can grow it from
                ' UBound -1.
                ReDim Preserve Patterns(UBound(Patterns)).Text(-1)
            ElseIf UBound(Patterns) >= 0 Then
                ReDim Preserve Patterns(UBound(Patterns)).Text(UBound(Patterns(UBound(Patterns)).Text) + 1)
                Patterns(UBound(Patterns)).Text(UBound(Patterns(UBound(Patterns)).Text)) = w(index)
            End If
        Next

        Dim ToolStripMenuItem As ToolStripMenuItem

        '機能グループ　を作成
        Dim gFile As String = Path.Combine(AppPath, "Group.txt")
        Dim gBuff As String = My.Computer.FileSystem.ReadAllText(gFile)
        Dim gList() As String = Split(gBuff, vbCrLf)
        For Each tString As String In gList
            ToolStripMenuItem = New ToolStripMenuItem(tString)
            ToolStripMenuItem.Tag = Split(tString, "-")(0)
            mnuText_Insert.DropDownItems.Add(ToolStripMenuItem)
        Next

        For Each tp As PatternsStruct In Patterns

            Dim tSSToolStripMenuItem As ToolStripMenuItem

            tSSToolStripMenuItem = New ToolStripMenuItem(tp.Name)
            ' The pattern's lines are rejoined with CRLF and kept in Tag, which P_InsertPattern
            ' pastes.
            tSSToolStripMenuItem.Tag = Join(tp.Text, vbCrLf)
            AddHandler tSSToolStripMenuItem.Click, AddressOf P_InsertPattern

            For Each t2 As ToolStripMenuItem In mnuText_Insert.DropDownItems
                If t2.Tag = tp.Group Then
                    t2.DropDownItems.Add(tSSToolStripMenuItem)
                End If
            Next

        Next
        Return
    End Sub

    Private Sub P_InsertPattern(ByVal sender As ToolStripMenuItem, e As EventArgs)
        Dim tText As TextBox = CType(mnuTextBoxContext.SourceControl, TextBox)
        Dim tString As String = sender.Tag

        If tText.Text.Length <> 0 Then
            ' The caret's line is counted from the LFs before it, which end both CRLF and the bare
            ' LF that Mono's Enter types: Mono's GetLineFromCharIndex numbers the lines from 1.
            Dim currentLine As Integer = UBound(Split(tText.Text.Substring(0, tText.SelectionStart), vbLf))
            ' On the last line there is no next line to start at, so a CRLF is added first to
            ' create one.
            If currentLine = tText.Lines.Length - 1 Then
                tText.Text &= vbCrLf
            End If
            tText.SelectionStart = tText.GetFirstCharIndexFromLine(currentLine + 1)
        Else
            tText.SelectionStart = 0
        End If
        tText.Paste($"{tString}{vbCrLf}")
    End Sub

    ''' <summary>
    ''' Rebuilt each time it opens, listing the file names currently in IncludePath, so new include
    ''' files show up without a restart.
    ''' </summary>
    Private Sub mnuText_IncludeInsert_DropDownOpening(sender As Object, e As EventArgs) Handles mnuText_IncludeInsert.DropDownOpening
        Dim tFiles = Directory.GetFiles(IncludePath)
        mnuText_IncludeInsert.DropDownItems.Clear()
        For Each tFile As String In tFiles
            mnuText_IncludeInsert.DropDownItems.Add(Path.GetFileName(tFile))
        Next
        Return
    End Sub
    ''' <summary>
    ''' Inserts, at dText's selection, a comment with the file's base name and an INCLUDE tag with
    ''' every ##param## of the file preset to "#". For wait.txt holding ##MS##, this writes &lt;!--
    ''' wait --&gt; and then &lt;INCLUDE NAME=wait.txt MS=# /&gt;. The file name is unquoted, so
    ''' P_GetIncludeParam reads it back correctly only when it has no spaces.
    ''' </summary>
    Private Sub mnuText_IncludeInsert_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles mnuText_IncludeInsert.DropDownItemClicked
        Dim tFileName As String = Path.Combine(IncludePath, e.ClickedItem.Text)
        Dim t = My.Computer.FileSystem.ReadAllText(tFileName)

        Dim pp As List(Of String) = P_GetIncludeParams(t)
        For index = 0 To pp.Count - 1
            pp(index) = $"{pp(index)}=#"
        Next
        Dim ss = $"{vbTab}<!-- {Path.GetFileNameWithoutExtension(e.ClickedItem.Text)} -->{vbCrLf}{vbTab}<INCLUDE NAME={e.ClickedItem.Text} {String.Join(" ", pp)} />"


        dText.SelectedText = ss
        Return
    End Sub

    ''' <summary>
    ''' Returns the distinct names found between pairs of "##" markers, in first-seen order and
    ''' case-sensitive. "##A## x ##B## ##A##" gives A and B, and a final "##" with no partner is
    ''' ignored.
    ''' </summary>
    Private Function P_GetIncludeParams(uBuff As String)
        Dim RetBuff As New List(Of String)


        Dim sp As Integer = InStr(uBuff, "##", CompareMethod.Binary)
        Dim ep As Integer = 0
        Do While sp <> 0
            ep = InStr(sp + 2, uBuff, "##", CompareMethod.Binary)
            If ep = 0 Then Exit Do

            ' sp is the 1-based position of the opening "##", so the name starts at 0-based index
            ' sp + 1 and runs ep - sp - 2 characters, up to the closing marker.
            Dim tString As String = uBuff.Substring(sp + 1, ep - sp - 2)

            Dim tDouble As Boolean = False
            For Each ts As String In RetBuff
                If ts = tString Then
                    tDouble = True
                    Exit For
                End If
            Next
            If Not tDouble Then
                RetBuff.Add(tString)
            End If
            ' The search resumes after the closing "##", so the text between two parameters is
            ' never read as a name.
            sp = InStr(ep + 2, uBuff, "##", CompareMethod.Binary)
        Loop

        Return RetBuff
    End Function
    Private Sub mnuView_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles mnuView.DropDownItemClicked
        Dim tFileName As String = ""
        ' The clicked item's Tag picks the file. XML needs an export path to be set, INCLUDE opens
        ' the include editor instead, and any other tag is reported as an error.
        Select Case e.ClickedItem.Tag
            Case "XML"
                If XMLFile = "" Then
                    MsgBox("まだエクスポート先が設定されていません", MsgBoxStyle.Critical)
                    Exit Sub
                Else
                    tFileName = XMLFile
                End If

            Case "PATTERN"
                tFileName = Path.Combine(AppPath, "Patterns.txt")
            Case "GROUP"
                tFileName = Path.Combine(AppPath, "Group.txt")
            Case "INCLUDE"
                frmIncludeEdit.Show()
                Exit Sub
            Case Else
                MsgBox("View File Error - Tag Value", MsgBoxStyle.Critical)
                Exit Sub
        End Select

        ' Each view is a separate non-modal window that copies dText's font, colors and tab
        ' setting. isChanged is cleared only after the file text is loaded.
        Dim tfrmView = New frmView

        tfrmView.dText.Font = dText.Font
        tfrmView.dText.ForeColor = dText.ForeColor
        tfrmView.dText.BackColor = dText.BackColor
        Call P_SetTab(tfrmView.dText, TabPos)

        tfrmView.dText.AcceptsTab = True
        tfrmView.dText.WordWrap = False
        tfrmView.dText.ScrollBars = ScrollBars.Both

        tfrmView.Text = tFileName
        tfrmView.dText.Text = My.Computer.FileSystem.ReadAllText(tFileName)
        tfrmView.isChanged = False
        tfrmView.Show()
    End Sub

    Private Sub mnuButton_Opening(sender As Object, e As CancelEventArgs) Handles mnuButton.Opening
        Dim tbutton = CType(mnuButton.SourceControl, Button)
        ' The slot is the button's digits plus the page offset; right-clicking BT03 on page 1
        ' gives slot 23.
        Dim tIndex As Integer = CInt(tbutton.Name.Substring(2, 2)) + PageIndex * 20
        ' Cut and Copy work from the edit fields, so they are offered only on the selected slot's
        ' button and only when its name and body are both filled in.
        If tIndex = CurIndex And dText.Text <> "" And dName.Text <> "" Then
            mnuButton_Copy.Enabled = True
            mnuButton_Cut.Enabled = True
        Else
            mnuButton_Copy.Enabled = False
            mnuButton_Cut.Enabled = False
        End If

        If Me.Clip_Text <> "" And Me.Clip_Name <> "" Then
            mnuButton_Paste.Enabled = True
        Else
            mnuButton_Paste.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Stores the current fields, copies them to the clip, then empties the fields. Because
    ''' CurIndex still points at this slot, emptying dName and dDescription also clears the slot's
    ''' name, description and button label through TextChanged.
    ''' </summary>
    Private Sub mnuButton_Cut_Click(sender As Object, e As EventArgs) Handles mnuButton_Cut.Click
        If CurIndex <> -1 Then
            XMLM.Mcros(CurIndex).Name = dName.Text
            XMLM.Mcros(CurIndex).Description = dDescription.Text
            XMLM.Mcros(CurIndex).Body = dText.Text
        End If

        Clip_Name = dName.Text
        Clip_Description = dDescription.Text
        Clip_Text = dText.Text

        dName.Text = ""
        dDescription.Text = ""
        dText.Text = ""

        Dim tbutton = CType(mnuButton.SourceControl, Button)
        Dim tIndex As Integer = CInt(tbutton.Name.Substring(2, 2)) + PageIndex * 20
        XMLM.Mcros(tIndex).Name = ""
        XMLM.Mcros(tIndex).Body = ""
        XMLM.Mcros(tIndex).Name = ""
        XMLM.Mcros(tIndex).Description = ""

    End Sub

    ''' <summary>
    ''' Same store-then-copy as Cut, but the slot and fields are left unchanged.
    ''' </summary>
    Private Sub mnuButton_Copy_Click(sender As Object, e As EventArgs) Handles mnuButton_Copy.Click

        If CurIndex <> -1 Then
            XMLM.Mcros(CurIndex).Name = dName.Text
            XMLM.Mcros(CurIndex).Description = dDescription.Text
            XMLM.Mcros(CurIndex).Body = dText.Text
        End If

        Clip_Name = dName.Text
        Clip_Description = dDescription.Text
        Clip_Text = dText.Text

    End Sub

    Private Sub mnuButton_Paste_Click(sender As Object, e As EventArgs) Handles mnuButton_Paste.Click
        Dim tbutton = CType(mnuButton.SourceControl, Button)

        Dim tIndex As Integer = CInt(tbutton.Name.Substring(2, 2)) + PageIndex * 20

        ' The slot being left is stored first, because CurIndex is moved to the target below.
        If CurIndex <> -1 Then
            XMLM.Mcros(CurIndex).Name = dName.Text
            XMLM.Mcros(CurIndex).Description = dDescription.Text
            XMLM.Mcros(CurIndex).Body = dText.Text
        End If

        ' The confirmation appears only when the target already holds a name or body; Cancel
        ' leaves every slot and the selection as they were.
        If XMLM.Mcros(tIndex).Name <> "" Or XMLM.Mcros(tIndex).Body <> "" Then
            If MsgBox("既に内容が指定されていますが上書きしますか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Exit Sub
        End If

        For Each tb As Button In BT
            tb.ForeColor = Color.White
            tb.FlatAppearance.BorderColor = BT_Color_UNSelected
        Next

        ' The name and description are stored here: a field set to the text it already shows raises
        ' no TextChanged. The body reaches the target slot only at the next write-back.
        CurIndex = tIndex
        XMLM.Mcros(tIndex).Name = Clip_Name
        XMLM.Mcros(tIndex).Description = Clip_Description

        tbutton.ForeColor = BT_Color_Selected
        tbutton.FlatAppearance.BorderColor = BT_Color_Selected
        dIndex.Text = CStr(CurIndex)
        dName.Text = Clip_Name
        dDescription.Text = Clip_Description
        dText.Text = Clip_Text
        ' Keeps the "NN:" prefix from P_PGSelect and puts the pasted name after it.
        tbutton.Text = tbutton.Text.Substring(0, 3) & dName.Text

    End Sub

End Class
