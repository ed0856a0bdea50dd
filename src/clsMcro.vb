''' <summary>
''' This is one macro slot.
''' </summary>
Public Class clsMcro
    Public Name As String = ""
    Public Description As String = ""
    Public Body As String = ""
End Class
