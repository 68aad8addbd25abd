''' <summary>
''' Shared game state: names and scores for up to ten players, indexed 0 to 9.
''' </summary>
Public Class SharedClass

    Public Shared shrTotalScore(9) As Short
    Public Shared strPlayerName(9) As String
    Public Shared shrPlayerNumber As Short
    Public Shared shrNumberOfPlayers As Short
    Public Shared blnJustFinished As Boolean

End Class
