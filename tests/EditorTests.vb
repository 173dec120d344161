Imports System.IO

Public Class EditorTests
    ' Logged in, "plain bold" in the editor with "bold" selected.
    Private Function Editor() As Global.TurboBox.TurboBox
        Dim form = LogIn("tester", "secret", 2)
        form.Body.Text = "plain bold"
        ' Characters 6 to 9 of "plain bold" are "bold", so Select(6, 4) marks exactly that word.
        form.Body.Select(6, 4)
        Return form
    End Function

    <Fact>
    Sub SavesAndOpensTbeFiles()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "letter.tbe")
        ' File.Delete does nothing when no earlier file exists.
        File.Delete(path)
        Dim form = Editor()
        form.Body.SelectionFont = New Font(form.Body.Font, FontStyle.Bold)
        ' Each Answer must be queued before the click, because the click opens a modal dialog and
        ' does not return until that dialog closes.
        Answer(TypeFileName(path))
        form.Save.PerformClick()
        ' Clearing proves that the text and bold run checked below come from the file.
        form.Body.Clear()
        Answer(TypeFileName(path))
        form.Open.PerformClick()
        Assert.Equal("plain bold", form.Body.Text.TrimEnd())
        form.Body.Select(6, 4)
        Assert.True(form.Body.SelectionFont.Bold)
        form.Body.Select(0, 5)
        Assert.False(form.Body.SelectionFont.Bold)
    End Sub

    ' Picks Bold 16 in the font dialog and presses button.
    Private Sub PickBold16(form As Global.TurboBox.TurboBox, button As String)
        Answer(Sub(dialog)
                   Dim lists = dialog.Controls.OfType(Of ListBox)()
                   ' Lists are found by an item they hold, Bold or 16, not by their position.
                   lists.First(Function(list) list.Items.Contains("Bold")).SelectedItem = "Bold"
                   lists.First(Function(list) list.Items.Contains("16")).SelectedItem = "16"
                   Press(dialog, button)
               End Sub)
        form.FontFormat.PerformClick()
    End Sub

    <Fact>
    Sub FontDialogFormatsTheSelectionUnlessCancelled()
        Dim form = Editor()
        PickBold16(form, "OK")
        Assert.True(form.Body.SelectionFont.Bold)
        Assert.Equal(16, form.Body.SelectionFont.Size)
        form.Body.Select(0, 5)
        PickBold16(form, "Cancel")
        Assert.False(form.Body.SelectionFont.Bold)
        ' After Cancel the "plain" run keeps its starting look: not bold and 8.25 points.
        Assert.Equal(8.25!, form.Body.SelectionFont.Size)
    End Sub

    ' Clicks the base colour at index in the colour dialog, presses button, returns the colour it showed.
    Private Function PickColour(form As Global.TurboBox.TurboBox, index As Integer, button As String) As Color
        Dim picked As Color
        Answer(Sub(dialog)
                   ' The palette is taken as the first child holding more than 40 controls, the
                   ' base colour swatches.
                   Dim palette = dialog.Controls.Cast(Of Control)().First(Function(c) c.Controls.Count > 40)
                   Raise(palette.Controls(index), "OnClick", EventArgs.Empty)
                   ' The first three text boxes are skipped and the next three are read as red,
                   ' green and blue, giving the colour the dialog showed.
                   Dim rgb = dialog.Controls.OfType(Of TextBox)().Skip(3).Select(Function(box) CInt(box.Text)).ToArray()
                   picked = Color.FromArgb(rgb(0), rgb(1), rgb(2))
                   Press(dialog, button)
               End Sub)
        form.FontColor.PerformClick()
        Return picked
    End Function

    <Fact>
    Sub ColourDialogColoursTheSelectionUnlessCancelled()
        Dim form = Editor()
        Dim picked = PickColour(form, 0, "OK")
        ' The unchosen text is expected to stay DodgerBlue, so the OK pick must differ from it, or
        ' OK and Cancel could not be told apart.
        Assert.NotEqual(Color.DodgerBlue.ToArgb(), picked.ToArgb())
        Assert.Equal(picked.ToArgb(), form.Body.SelectionColor.ToArgb())
        form.Body.Select(0, 5)
        PickColour(form, 1, "Cancel")
        Assert.Equal(Color.DodgerBlue.ToArgb(), form.Body.SelectionColor.ToArgb())
    End Sub
End Class
