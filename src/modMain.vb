Imports System.Text.RegularExpressions

''' <summary>
''' This holds the state and helpers shared by the forms: the program folder, the project in
''' memory and its file names, the tab width, and the main window's position.
''' </summary>
Module modMain
    ''' <summary>
    ''' The program's folder, where Template.xml, the pattern files and the settings are kept.
    ''' </summary>
    Public AppPath As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location)
    Public IncludePath As String = IO.Path.Combine(AppPath, "Include")
    ''' <summary>
    ''' The project (.MED3) and export (.XML) file names, "" until the first save or an Open.
    ''' </summary>
    Public XMLMFile As String = ""
    Public XMLFile As String = ""
    ''' <summary>
    ''' The tab width in characters, one of the 1-10 that the settings dialog offers.
    ''' </summary>
    Public TabPos As Integer = 4
    ''' <summary>
    ''' The one project in memory, created by frmMain.
    ''' </summary>
    Public XMLM As clsXMLM

    Private Const EM_SETTABSTOPS As Integer = &HCB

    ''' <summary>
    ''' This sets the tab stops of a text box to uTabPos characters (4 dialog units each) and
    ''' redraws it. The message goes through the control's own window procedure.
    ''' </summary>
    Public Sub P_SetTab(uText As TextBox, uTabPos As Integer)
        Dim tStops As Runtime.InteropServices.GCHandle = Runtime.InteropServices.GCHandle.Alloc(New Integer() {uTabPos * 4}, Runtime.InteropServices.GCHandleType.Pinned)
        Try
            Dim m As Message = Message.Create(uText.Handle, EM_SETTABSTOPS, New IntPtr(1), tStops.AddrOfPinnedObject)
            NativeWindow.FromHandle(uText.Handle).DefWndProc(m)
        Finally
            tStops.Free()
        End Try
        uText.Invalidate()
    End Sub

    ''' <summary>
    ''' This writes XMLM as XML to the project file, or to uFileName when one is given. Every line
    ''' break, a body's LF typed under Mono too, is written as CRLF, as P_Open reads the bodies
    ''' back, so the same project always gives the same bytes, which the close check relies on.
    ''' </summary>
    Public Sub XMLM_Save(Optional uFileName As String = "")
        If uFileName = "" Then uFileName = XMLMFile
        Dim tSettings As New Xml.XmlWriterSettings With {.Indent = True, .NewLineChars = vbCrLf, .NewLineHandling = Xml.NewLineHandling.Replace, .Encoding = New Text.UTF8Encoding(False)}
        Using xw As Xml.XmlWriter = Xml.XmlWriter.Create(uFileName, tSettings)
            Call New Xml.Serialization.XmlSerializer(GetType(clsXMLM)).Serialize(xw, XMLM)
        End Using
    End Sub

    ''' <summary>
    ''' This reads the project file into XMLM, with the export file it names.
    ''' </summary>
    Public Sub XMLM_Load()
        Using sr As New IO.StreamReader(XMLMFile)
            XMLM = New Xml.Serialization.XmlSerializer(GetType(clsXMLM)).Deserialize(sr)
        End Using
        XMLFile = XMLM.XMLFile
    End Sub

    ''' <summary>
    ''' This returns every &lt;uTag ...&gt; tag in the text, in order, in any case.
    ''' </summary>
    Public Function P_Extracts(uText As String, uTag As String) As String()
        Return (From m As Match In Regex.Matches(uText, $"<{uTag}[^>]*>", RegexOptions.IgnoreCase) Select m.Value).ToArray
    End Function

End Module

''' <summary>
''' This keeps the main window's position in WindowRect.ini in the program's folder.
''' </summary>
Module WindowRect
    Public WindowRect As Rectangle

    Private ReadOnly Property WindowRectFile As String
        Get
            Return IO.Path.Combine(AppPath, "WindowRect.ini")
        End Get
    End Property

    ''' <summary>
    ''' With nothing saved yet, the position is the main window's designed bounds.
    ''' </summary>
    Public Sub WindowRect_Load()
        If IO.File.Exists(WindowRectFile) Then
            WindowRect = New RectangleConverter().ConvertFromInvariantString(My.Computer.FileSystem.ReadAllText(WindowRectFile))
        Else
            WindowRect = frmMain.Bounds
        End If
    End Sub

    Public Sub WindowRect_Save()
        My.Computer.FileSystem.WriteAllText(WindowRectFile, New RectangleConverter().ConvertToInvariantString(WindowRect), False)
    End Sub
End Module
