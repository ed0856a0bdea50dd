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
    ''' This shows the program's own main window, the default instance that the start uses.
    ''' </summary>
    Protected Sub Start()
        Main = ATEMMCEdit3.My.MyProject.Forms.frmMain
        Main.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Every message box that opens from now on is answered with uResult and its text kept.
    ''' </summary>
    Protected Sub Answer(uResult As DialogResult)
        Dim tTimer As New Timer With {.Interval = 50}
        AddHandler tTimer.Tick,
            Sub()
                For Each tForm In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType.Name = "MessageBoxForm").ToList
                    Messages.Add(CStr(tForm.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(tForm)))
                    tForm.DialogResult = uResult
                Next
            End Sub
        tTimer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        XMLMFile = ""
        For Each tForm In Application.OpenForms.Cast(Of Form).ToList
            tForm.Dispose()
        Next
        Directory.Delete(Dir, True)
    End Sub
End Class
