''' <summary>
''' Results dialog that shows one name and score row per player, up to ten rows, and bolds every row
''' that holds the top score.
''' </summary>
Public Class EndGameForm

    ''' <summary>
    ''' This also runs on Enter, because the form's AcceptButton is set to OKButton.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Rows past shrNumberOfPlayers keep empty labels, and the window is shortened so that they
    ''' fall outside it.
    ''' </summary>
    Private Sub EndGameForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Display the player's name and score for player 1
        'and this player will always be displayed no matter
        'how many players are in the game.
        Name1Label.Text = strPlayerName(0)
        Score1Label.Text = CStr(shrTotalScore(0))

        'Display the names and scores of the rest of the players
        'starting with player 2 moving through to player 10
        'if they participated in the game.

        'Display for player 2
        If shrNumberOfPlayers >= 2 Then
            Name2Label.Text = strPlayerName(1)
            Score2Label.Text = CStr(shrTotalScore(1))
        End If

        'Display for player 3
        If shrNumberOfPlayers >= 3 Then
            Name3Label.Text = strPlayerName(2)
            Score3Label.Text = CStr(shrTotalScore(2))
        End If

        'Display for player 4
        If shrNumberOfPlayers >= 4 Then
            Name4Label.Text = strPlayerName(3)
            Score4Label.Text = CStr(shrTotalScore(3))
        End If

        'Display for player 5
        If shrNumberOfPlayers >= 5 Then
            Name5Label.Text = strPlayerName(4)
            Score5Label.Text = CStr(shrTotalScore(4))
        End If

        'Display for player 6
        If shrNumberOfPlayers >= 6 Then
            Name6Label.Text = strPlayerName(5)
            Score6Label.Text = CStr(shrTotalScore(5))
        End If

        'Display for player 7
        If shrNumberOfPlayers >= 7 Then
            Name7Label.Text = strPlayerName(6)
            Score7Label.Text = CStr(shrTotalScore(6))
        End If

        'Display for player 8
        If shrNumberOfPlayers >= 8 Then
            Name8Label.Text = strPlayerName(7)
            Score8Label.Text = CStr(shrTotalScore(7))
        End If

        'Display for player 9
        If shrNumberOfPlayers >= 9 Then
            Name9Label.Text = strPlayerName(8)
            Score9Label.Text = CStr(shrTotalScore(8))
        End If

        'Display for player 10
        If shrNumberOfPlayers = 10 Then
            Name10Label.Text = strPlayerName(9)
            Score10Label.Text = CStr(shrTotalScore(9))
        End If

        'Draw the winner of the game's name and score
        'in a different colour. This will indicate
        'it's the winner of the game.
        'If all the players are the same score then they all
        'won the game.
        Dim shrHeightChanger As Short
        Dim intCounter As Integer
        ' Ten slots, so after an ascending sort the largest value lands at index 9. Slots past the
        ' player count stay 0.
        Dim shrHighestScore(9) As Short
        If shrNumberOfPlayers <> 1 Then
            ' Only the sorted copy is reordered, so shrTotalScore still lines up with the rows by
            ' index.
            Array.Copy(shrTotalScore, shrHighestScore, shrNumberOfPlayers)
            Array.Sort(shrHighestScore)
            For intCounter = 0 To shrNumberOfPlayers - 1
                ' Ties all match the top value, so several players can be bolded as joint winners.
                If shrTotalScore(intCounter) = shrHighestScore(9) Then
                    Select Case intCounter
                        Case Is = 0
                            ' Names keep Arial and scores keep Tahoma, matching the designer
                            ' fonts, with only the style changed to bold.
                            Name1Label.Font = New Font("Arial", 8, FontStyle.Bold)
                            Score1Label.Font = New Font("Tahoma", 8, FontStyle.Bold)
                        Case Is = 1
                            Name2Label.Font = New Font("Arial", 8, FontStyle.Bold)
                            Score2Label.Font = New Font("Tahoma", 8, FontStyle.Bold)
                        Case Is = 2
                            Name3Label.Font = New Font("Arial", 8, FontStyle.Bold)
                            Score3Label.Font = New Font("Tahoma", 8, FontStyle.Bold)
                        Case Is = 3
                            Name4Label.Font = New Font("Arial", 8, FontStyle.Bold)
                            Score4Label.Font = New Font("Tahoma", 8, FontStyle.Bold)
                        Case Is = 4
                            Name5Label.Font = New Font("Arial", 8, FontStyle.Bold)
                            Score5Label.Font = New Font("Tahoma", 8, FontStyle.Bold)
                        Case Is = 5
                            Name6Label.Font = New Font("Arial", 8, FontStyle.Bold)
                            Score6Label.Font = New Font("Tahoma", 8, FontStyle.Bold)
                        Case Is = 6
                            Name7Label.Font = New Font("Arial", 8, FontStyle.Bold)
                            Score7Label.Font = New Font("Tahoma", 8, FontStyle.Bold)
                        Case Is = 7
                            Name8Label.Font = New Font("Arial", 8, FontStyle.Bold)
                            Score8Label.Font = New Font("Tahoma", 8, FontStyle.Bold)
                        Case Is = 8
                            Name9Label.Font = New Font("Arial", 8, FontStyle.Bold)
                            Score9Label.Font = New Font("Tahoma", 8, FontStyle.Bold)
                        Case Is = 9
                            Name10Label.Font = New Font("Arial", 8, FontStyle.Bold)
                            Score10Label.Font = New Font("Tahoma", 8, FontStyle.Bold)
                    End Select
                End If
            Next
        End If

        'Change the control dimensions and position them
        'according to the number of players present 
        'in the game that needs to be displayed
        If shrNumberOfPlayers <> 10 Then
            ' Rows sit 31 pixels apart starting at 25. For example, 4 players give 4*31+106 = 230,
            ' and ten players would give 416, the height the centering step checks.
            shrHeightChanger = (shrNumberOfPlayers * 31) + 106
            ' BoundsSpecified.Height changes only the height, so the zero arguments are ignored.
            Me.SetBounds(0, 0, 0, shrHeightChanger, BoundsSpecified.Height)
            ' The button keeps a fixed 68-pixel gap from the new bottom edge, so 230 puts it at
            ' 162.
            OKButton.SetBounds(0, shrHeightChanger - 68, 0, 0, BoundsSpecified.Y)
        End If

        'Center the form on the user's screen
        If Me.Height <> 416 Then Me.SetBounds(0, _
        CInt(Me.Top + (416 - shrHeightChanger) / 2), 0, 0, BoundsSpecified.Y)

    End Sub

End Class
