''' <summary>
''' This is one project: the product and version written into the export, the export file, and
''' the 100 macro slots (5 pages of 20).
''' </summary>
Public Class clsXMLM
    Public Product As String = ""
    Public Major As Integer = 0
    Public Minor As Integer = 0
    Public XMLFile As String = ""
    Public Mcros(99) As clsMcro

    Public Sub New()
        For index As Integer = 0 To Mcros.Length - 1
            Mcros(index) = New clsMcro
        Next
    End Sub
End Class
