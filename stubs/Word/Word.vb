' Stand-in for Word's interop assembly, with only the members DradeTro calls. Word is a host
' program reached through COM, and there is no COM here: Documents.Open reads an RTF file, and
' SaveAs writes its text as HTML in the shape the program reads, /html/body holding a div with
' one <p> per paragraph.
Imports System.IO
Imports System.Net

Namespace Microsoft.Office.Interop.Word

    Public Enum WdOpenFormat
        wdOpenFormatRTF = 3
    End Enum

    Public Enum WdSaveFormat
        wdFormatFilteredHTML = 10
    End Enum

    Public Class Application
        Public ReadOnly Property Documents As New Documents

        Public Sub Quit(Optional ByVal SaveChanges As Object = Nothing, Optional ByVal OriginalFormat As Object = Nothing, Optional ByVal RouteDocument As Object = Nothing)
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Documents
        Public Function Open(ByVal FileName As Object, Optional ByVal [ReadOnly] As Object = Nothing, Optional ByVal ConfirmConversions As Object = Nothing,
                             Optional ByVal AddToRecentFiles As Object = Nothing, Optional ByVal PasswordDocument As Object = Nothing,
                             Optional ByVal PasswordTemplate As Object = Nothing, Optional ByVal Revert As Object = Nothing,
                             Optional ByVal WritePasswordDocument As Object = Nothing, Optional ByVal WritePasswordTemplate As Object = Nothing,
                             Optional ByVal Format As Object = Nothing, Optional ByVal Encoding As Object = Nothing, Optional ByVal Visible As Object = Nothing,
                             Optional ByVal OpenAndRepair As Object = Nothing, Optional ByVal DocumentDirection As Object = Nothing,
                             Optional ByVal NoEncodingDialog As Object = Nothing) As Document
            Dim rtb As New System.Windows.Forms.RichTextBox()
            rtb.LoadFile(CStr(FileName))
            Return New Document With {.Text = rtb.Text}
        End Function
    End Class

    Public Class Document
        Friend Text As String = ""

        Public Sub SaveAs(ByVal FileName As Object, Optional ByVal FileFormat As Object = Nothing, Optional ByVal AddBiDiMarks As Object = Nothing)
            Dim html As New System.Text.StringBuilder("<html><body><div>")
            For Each paragraph As String In Text.Split(ControlChars.Lf)
                html.Append("<p>" & WebUtility.HtmlEncode(paragraph) & "</p>")
            Next
            File.WriteAllText(CStr(FileName), html.Append("</div></body></html>").ToString())
        End Sub

        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing, Optional ByVal OriginalFormat As Object = Nothing, Optional ByVal RouteDocument As Object = Nothing)
        End Sub
    End Class
End Namespace
