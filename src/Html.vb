' Turns the editor's RTF into the HTML body of a message; RtfPipe does the conversion.
Public Class Html
    Public rtf As String

    Public ReadOnly Property html As String
        Get
            Return RtfPipe.Rtf.ToHtml(rtf)
        End Get
    End Property
End Class
