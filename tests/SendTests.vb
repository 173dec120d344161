Public Class SendTests
    <Fact>
    Sub HtmlHoldsTheFormattedText()
        Dim box As New RichTextBox With {.Text = "plain bold"}
        box.Select(6, 4)
        box.SelectionFont = New Font(box.Font, FontStyle.Bold)
        Dim h As New Global.TurboBox.Html()
        h.rtf = box.Rtf
        Assert.Matches("plain <(b|strong)[^>]*>bold</", h.html)
    End Sub
End Class
