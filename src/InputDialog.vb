''' <summary>
''' Dialog that shows a hint, then on OK saves the typed text to Answer and closes.
''' </summary>
Public Class InputDialog
    Public Property Answer As String

    Public Sub SetHint(text As String)
        lblHint.Text = text
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Answer = txtAnswer.Text
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
