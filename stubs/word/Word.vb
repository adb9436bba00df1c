' Stand-in for Microsoft.Office.Interop.Word: Word is a host program that is not rebuilt here.
' Only the members that Form3.Button17_Click calls. The document keeps its text, one paragraph
' a line, and SaveAs writes that text to the file; a picture is a line that names its source.
Imports System.Collections.Generic
Imports System.IO
Imports System.Text

Namespace Global.Microsoft.Office.Interop.Word
    Public Class _Application
        Public ReadOnly Documents As New Documents()
        Public ReadOnly Selection As New Selection(Documents)
        Public Sub Quit()
        End Sub
    End Class

    Public Class Application
        Inherits _Application
    End Class

    Public Class Documents
        Friend Active As _Document
        Public Function Add(ByVal Template As Object, ByVal NewTemplate As Object, ByVal DocumentType As Object, ByVal Visible As Object) As _Document
            Active = New _Document()
            Return Active
        End Function
    End Class

    Public Class _Document
        Friend ReadOnly Paragraphs As New List(Of String)
        Friend Current As String = ""
        Public Sub SaveAs(ByVal FileName As Object)
            Dim lines As New List(Of String)(Paragraphs)
            If Current <> "" Then lines.Add(Current)
            File.WriteAllLines(CStr(FileName), lines, New UTF8Encoding(False))
        End Sub
        Public Sub Close()
        End Sub
    End Class

    Public Class Selection
        Private ReadOnly docs As Documents
        Public ReadOnly InlineShapes As InlineShapes
        Friend Sub New(ByVal docs As Documents)
            Me.docs = docs
            InlineShapes = New InlineShapes(Me)
        End Sub
        Public Sub TypeText(ByVal Text As String)
            docs.Active.Current &= Text
        End Sub
        Public Sub TypeParagraph()
            docs.Active.Paragraphs.Add(docs.Active.Current)
            docs.Active.Current = ""
        End Sub
    End Class

    Public Class InlineShapes
        Private ReadOnly sel As Selection
        Friend Sub New(ByVal sel As Selection)
            Me.sel = sel
        End Sub
        Public Sub AddPicture(ByVal FileName As String)
            sel.TypeText("[picture: " & FileName & "]")
        End Sub
    End Class
End Namespace
