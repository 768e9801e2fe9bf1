''' <summary>
''' Holds one numbered blank: its hint, its expected solution and the player's answer.
''' </summary>
Public Class BlankInfo
    Public Property Index As Integer
    Public Property Hint As String
    Public Property Solution As String
    Public Property UserAnswer As String
End Class
