''' <summary>
''' Holds a fill-in story whose numbered [n] placeholders each match one blank that carries a hint
''' and an expected lowercase word. The constructor builds both the template and the blank list.
''' Callers then set each blank's UserAnswer, and Score counts the exact matches.
''' </summary>
Public Class PuzzleEngine
    Public Property StoryTemplate As String
    Public Property Blanks As New List(Of BlankInfo)
    Public Sub New()
        ' Placeholders run from [1] to [36], one for each entry in the hint and solution arrays
        ' below, in the same order.
        StoryTemplate = "At the time of the summer [1], the iceman, whom no one should accuse of [2] or [3], put up a [4] at an [5] in his [6], to the effect that with [7] toward none he would give good [8] to all, without [9] or [10]. Accordingly, he supplied the politician with [11], the lawyer with [12], the doctor with a [13], the judge with [14], the builder with a [15] and a [16], the gambler and his [17] in their den of [18] with [19], the bridal party with [20], the clergyman with a [21], the cat with [22], the drinker with [23], the geologist with [24], the woodman with a [25], the sailor with a [26], the dentist with a [27], the dressmaker with a [28], and no one with the [29]. But in spite of all his efforts to supply ice to [30], some people objected so strongly to his [31], that they applied to the [32] for [33] regarding a [34], by which they might either push him into a [35] or over a [36]!"
        Dim hints() As String = {
            "Summer astronomical event", "Fairness", "Unfairness", "Public sign", "Place of work", "Where ice stored",
            "Lincoln quote word", "Helpful action", "Bias", "Greed", "Political corruption",
            "Legal profession", "Medical profession", "Court authority",
            "Architecture molding", "Building beam", "Bad habit", "Gambling cubes", "Machine",
            "Wedding joy", "Beginner", "Cats chase these", "Cold drink", "Rock type",
            "Wood tool", "Small boat", "Tooth cleaner", "Garment", "Opposite fairness", "Spice",
            "Repeated behavior", "Law enforcement", "Guidance", "Mechanical thing", "Steep cliff", "Frozen water"
        }

        Dim solutions() As String = {
            "solstice", "justice", "injustice", "notice", "office", "icehouse",
            "malice", "service", "prejudice", "avarice", "graftice",
            "practice", "practice", "justice",
            "cornice", "joistice", "vice", "dice", "device",
            "rejoice", "novice", "mice", "ice", "gneiss",
            "hatchetice", "skiffice", "dentifrice", "bodice", "malice", "allspice",
            "practice", "police", "advice", "device", "precipice", "ice"
        }

        ' Walks hints and reads solutions at the same position, so both arrays must stay the same
        ' length (36 each) or the loop throws; Index is i + 1 so blank 1 lines up with placeholder
        ' [1].
        For i As Integer = 0 To hints.Length - 1
            Blanks.Add(New BlankInfo With {.Index = i + 1, .Hint = hints(i), .Solution = solutions(i)})
        Next
    End Sub
    ''' <summary>
    ''' Returns how many blanks were answered correctly, from 0 up to the blank count; every
    ''' UserAnswer must be set first, since calling ToLower on Nothing throws.
    ''' </summary>
    Public Function Score() As Integer
        Dim total As Integer = 0
        For Each blank In Blanks
            ' Only the answer is lowercased and nothing is trimmed: "Solstice" matches "solstice"
            ' for blank 1, but " solstice" does not.
            If blank.UserAnswer.ToLower = blank.Solution Then total += 1
        Next
        Return total
    End Function

End Class
