<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts the real main window on a copy of the shipped data files in a folder of its
''' own, and ends by closing every window it left open.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Protected Main As frmMain
    ''' <summary>The texts of the message boxes that Answer closed.</summary>
    Protected ReadOnly Messages As New List(Of String)

    Protected Sub New()
        Dim shipped As String = AppDomain.CurrentDomain.BaseDirectory
        My.Computer.FileSystem.CopyDirectory(Path.Combine(shipped, "Include"), Path.Combine(Dir, "Include"))
        For Each tName In {"Template.xml", "ProductList.txt", "Patterns.txt", "Group.txt"}
            File.Copy(Path.Combine(shipped, tName), Path.Combine(Dir, tName))
        Next
        AppPath = Dir
        IncludePath = Path.Combine(Dir, "Include")
        XMLMFile = ""
        XMLFile = ""
        TabPos = 4
    End Sub

    ''' <summary>
    ''' This shows the program's own main window, the default instance that the start uses, and
    ''' with uNew clicks New.
    ''' </summary>
    Protected Sub Start(Optional uNew As Boolean = True)
        Main = ATEMMCEdit3.My.MyProject.Forms.frmMain
        Main.Show()
        Application.DoEvents()
        If uNew Then Main.dNew.PerformClick()
    End Sub

    ''' <summary>
    ''' This fills slot uIndex of the page shown through the editor, as a user does.
    ''' </summary>
    Protected Sub Fill(uIndex As Integer, uName As String, uBody As String, Optional uDescription As String = "")
        Main.BT(uIndex).PerformClick()
        Main.dName.Text = uName
        Main.dDescription.Text = uDescription
        Main.dText.Text = uBody
    End Sub

    ''' <summary>
    ''' This saves and exports to show.MED3 and show.XML in the test's folder, the file names that
    ''' the program keeps after its first save, and returns the exported XML.
    ''' </summary>
    Protected Function SaveFull() As String
        XMLMFile = Path.Combine(Dir, "show.MED3")
        XMLFile = Path.Combine(Dir, "show.XML")
        Main.dSaveFull.PerformClick()
        Return If(File.Exists(XMLFile), File.ReadAllText(XMLFile), "")
    End Function

    ''' <summary>
    ''' This opens uControl's context menu as a right click does, by sending it WM_CONTEXTMENU.
    ''' </summary>
    Protected Sub RightClick(uControl As Control)
        Dim m As Message = Message.Create(uControl.Handle, &H7B, uControl.Handle, New IntPtr(-1))
        GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(uControl, {m})
    End Sub

    ''' <summary>
    ''' While the test runs, uAction is run on each form that opens and matches uMatch.
    ''' </summary>
    Private Sub OnForm(uMatch As Func(Of Form, Boolean), uAction As Action(Of Form))
        Dim tTimer As New Timer With {.Interval = 50}
        Timers.Add(tTimer)
        AddHandler tTimer.Tick,
            Sub()
                For Each tForm In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible AndAlso uMatch(f)).ToList
                    uAction(tForm)
                Next
            End Sub
        tTimer.Start()
    End Sub

    Private ReadOnly Timers As New List(Of Timer)
    Private AnswerResult As DialogResult = DialogResult.None

    ''' <summary>
    ''' Every message box that opens from now on is answered with uResult and its text kept.
    ''' </summary>
    Protected Sub Answer(uResult As DialogResult)
        If AnswerResult = DialogResult.None Then
            OnForm(Function(f) f.GetType.Name = "MessageBoxForm",
                Sub(f)
                    Messages.Add(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                    f.DialogResult = AnswerResult
                End Sub)
        End If
        AnswerResult = uResult
    End Sub

    ''' <summary>
    ''' When a form of type T opens, uAction is run on it, once.
    ''' </summary>
    Protected Sub WhenShown(Of T As Form)(uAction As Action(Of T))
        Dim tDone As Boolean = False
        OnForm(Function(f) TypeOf f Is T AndAlso Not tDone,
            Sub(f)
                tDone = True
                uAction(CType(f, T))
            End Sub)
    End Sub

    ''' <summary>
    ''' The next file dialog, Mono's own form, is answered with uFileName, or cancelled with Nothing.
    ''' </summary>
    Protected Sub AnswerFile(uFileName As String)
        Dim tDone As Boolean = False
        OnForm(Function(f) f.GetType.Name = "DialogForm" AndAlso Not tDone,
            Sub(f)
                tDone = True
                If uFileName Is Nothing Then
                    CType(f.CancelButton, Button).PerformClick()
                    Return
                End If
                f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = uFileName
                CType(f.AcceptButton, Button).PerformClick()
            End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        XMLMFile = ""
        Timers.ForEach(Sub(t) t.Dispose())
        For Each tForm In Application.OpenForms.Cast(Of Form).ToList
            tForm.Dispose()
        Next
        Directory.Delete(Dir, True)
    End Sub
End Class
