<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class PuzzleEngineTests
    <Fact>
    Public Sub Blanks_RunOneTo36_AndEachStandsInTheTemplate()
        Dim engine As New PuzzleEngine
        ' Indexes must run 1 to 36 in list order, which the form's [n] to Blanks(n - 1) lookup
        ' depends on.
        Assert.Equal(Enumerable.Range(1, 36), engine.Blanks.Select(Function(b) b.Index))
        Assert.All(engine.Blanks, Sub(b) Assert.Contains("[" & b.Index & "]", engine.StoryTemplate))
    End Sub

    <Fact>
    Public Sub Score_CountsSolutionsInAnyCase_AndNothingForWrongOrEmpty()
        Dim engine As New PuzzleEngine
        For Each b In engine.Blanks
            ' Even blanks get upper-cased solutions, so a full score of 36 shows that the
            ' comparison ignores case.
            b.UserAnswer = If(b.Index Mod 2 = 0, b.Solution.ToUpper, b.Solution)
        Next
        Assert.Equal(36, engine.Score())
        ' One emptied answer and one wrong answer take the score from 36 to 34.
        engine.Blanks(0).UserAnswer = ""
        engine.Blanks(1).UserAnswer = "wrong"
        Assert.Equal(34, engine.Score())
    End Sub
End Class

''' <summary>
''' Application.OpenForms is shared by the whole process, so the assembly setting that turns off
''' parallel tests keeps one test's dialogs out of another test's search.
''' </summary>
Public Class FormTests
    ''' <summary>
    ''' Searches child controls at every depth; Single throws unless exactly one control has the
    ''' name.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return CType(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub InputDialog_ShowsHint_AndGivesTypedAnswerOnOK()
        Using dlg As New InputDialog
            ' Shown modelessly, so the test can drive its controls without blocking.
            dlg.Show()
            dlg.SetHint("Frozen water")
            Assert.Equal("Frozen water", Find(Of Label)(dlg, "lblHint").Text)
            Find(Of TextBox)(dlg, "txtAnswer").Text = "ice"
            Find(Of Button)(dlg, "btnOK").PerformClick()
            Assert.Equal(DialogResult.OK, dlg.DialogResult)
            Assert.Equal("ice", dlg.Answer)
        End Using
    End Sub

    ' Starts a round on the main form and answers each dialog it shows with answer(n, hint);
    ' Nothing closes that dialog without OK. Gives the titles of the dialogs seen.
    Private Shared Function PlayRound(form As MainForm, answer As Func(Of Integer, String, String)) As List(Of String)
        Dim titles As New List(Of String)
        Dim last As InputDialog = Nothing
        ' btnStart_Click blocks inside each dialog's modal loop. Timer ticks still run there,
        ' which lets them find and answer each dialog.
        Using timer As New Timer With {.Interval = 10}
            AddHandler timer.Tick,
                Sub()
                    ' Skipping last keeps a dialog that is still open just after its OK click from
                    ' being answered twice.
                    Dim dlg = Application.OpenForms.OfType(Of InputDialog).FirstOrDefault(Function(d) d IsNot last AndAlso d.Visible)
                    If dlg Is Nothing Then Return
                    last = dlg
                    titles.Add(dlg.Text)
                    ' titles.Count is this dialog's 1-based position in the round.
                    Dim text = answer(titles.Count, Find(Of Label)(dlg, "lblHint").Text)
                    ' Closing without OK makes the click handler return at once.
                    If text Is Nothing Then dlg.Close() : Return
                    Find(Of TextBox)(dlg, "txtAnswer").Text = text
                    Find(Of Button)(dlg, "btnOK").PerformClick()
                End Sub
            timer.Start()
            ' Returns only when the round ends, either completed or cut short.
            Find(Of Button)(form, "btnStart").PerformClick()
        End Using
        Return titles
    End Function

    <Fact>
    Public Sub MainForm_Round_FillsTheStoryAndScoresIt()
        Dim engine As New PuzzleEngine
        Using form As New MainForm
            form.Show()
            Assert.Equal(engine.StoryTemplate, Find(Of TextBox)(form, "txtStory").Text)
            ' Odd blanks get their solution, even blanks a wrong word; each dialog must carry its own hint.
            Dim titles = PlayRound(form, Function(n, hint) If(hint <> engine.Blanks(n - 1).Hint, "no hint", If(n Mod 2 = 1, engine.Blanks(n - 1).Solution, "w" & n)))
            Assert.Equal(engine.Blanks.Select(Function(b) "[" & b.Index & "]"), titles)
            Dim story = Find(Of TextBox)(form, "txtStory").Text
            ' Blank 2 received the wrong word w2, which shows that marker [2] was replaced.
            Assert.StartsWith("At the time of the summer solstice, the iceman, whom no one should accuse of w2 or injustice,", story)
            Assert.EndsWith("push him into a precipice or over a w36!", story)
            ' The 18 odd blanks out of 36 got their solutions.
            Assert.Equal("Score: 18 / 36", Find(Of Label)(form, "lblScore").Text)
        End Using
    End Sub

    <Fact>
    Public Sub MainForm_RoundCutShort_ScoresNothingAndLeavesTheTemplate()
        Dim engine As New PuzzleEngine
        Using form As New MainForm
            form.Show()
            ' Dialogs 1 to 3 are answered and the fourth is closed, so no substitution or scoring
            ' happens.
            Dim titles = PlayRound(form, Function(n, hint) If(n < 4, "ice", Nothing))
            Assert.Equal(4, titles.Count)
            Assert.Equal(engine.StoryTemplate, Find(Of TextBox)(form, "txtStory").Text)
            ' The label keeps the empty text set when the round started.
            Assert.Equal("", Find(Of Label)(form, "lblScore").Text)
        End Using
    End Sub
End Class
