' Stands in for Microsoft Word (no Office and no COM here): only the members that MakeDoc calls.
' A document is its file's text; Find replaces in that text and SaveAs writes it.

Public Enum WdReplace
    wdReplaceAll = 2
End Enum

Public Class Application
    Public Property Visible As Boolean
    Public ReadOnly Property Documents As New Documents
End Class

Public Class Documents
    Public Function Open(ByVal FileName As Object) As Document
        Return New Document With {.Text = IO.File.ReadAllText(FileName)}
    End Function
End Class

Public Class Document
    Friend Text As String

    Public ReadOnly Property Content As Range
        Get
            Return New Range With {.Document = Me}
        End Get
    End Property

    Public Sub SaveAs(ByVal FileName As Object)
        IO.File.WriteAllText(FileName, Text)
    End Sub
End Class

Public Class Range
    Friend Document As Document

    Public ReadOnly Property Find As Find
        Get
            Return New Find With {.Document = Document}
        End Get
    End Property
End Class

Public Class Find
    Friend Document As Document

    ' The text stands in an RTF file, so the replacement's RTF special characters are escaped.
    Public Function Execute(Optional ByVal FindText As Object = Nothing, Optional ByVal ReplaceWith As Object = Nothing, Optional ByVal Replace As Object = Nothing) As Boolean
        Execute = Document.Text.Contains(FindText)
        If Execute And Replace = WdReplace.wdReplaceAll Then
            Document.Text = Document.Text.Replace(FindText, CStr(ReplaceWith).Replace("\", "\\").Replace("{", "\{").Replace("}", "\}"))
        End If
    End Function
End Class
