''' <summary>
''' Window that shows the story template, asks the player for each blank through one dialog each,
''' then puts the answers into the story and shows the engine's score. The form's single engine
''' keeps every answer in its blanks' UserAnswer between dialogs.
''' </summary>
Public Class MainForm
    Private engine As New PuzzleEngine

    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtStory.Text = engine.StoryTemplate
    End Sub

    ''' <summary>
    ''' Asks for each blank in order; a dialog closed without OK ends the round unscored.
    ''' </summary>
    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        ' Resets the story and score first, so a round cut short leaves the plain template and an
        ' empty score.
        txtStory.Text = engine.StoryTemplate
        lblScore.Text = ""
        For Each blank In engine.Blanks
            Using dlg As New InputDialog
                dlg.Text = "[" & blank.Index & "]"
                dlg.SetHint(blank.Hint)
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
                blank.UserAnswer = dlg.Answer
            End Using
        Next
        ' Each [n] marker takes the answer of Blanks(n - 1), so markers must count from 1 in list
        ' order; for example, [3] takes Blanks(2).
        txtStory.Text = Regex.Replace(engine.StoryTemplate, "\[(\d+)\]",
            Function(m) engine.Blanks(CInt(m.Groups(1).Value) - 1).UserAnswer)
        lblScore.Text = "Score: " & engine.Score() & " / " & engine.Blanks.Count
    End Sub
End Class
