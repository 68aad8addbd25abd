' Shows the ten best scores kept in topscores.dat in the application's startup folder. That file
' holds ten name lines followed by ten score lines. On load the form reads that table. If the
' shared just-finished flag is set, it inserts each player's total from SharedClass into the
' ranking, rewrites the file in the same layout and bolds the rows those players now hold. The
' table is then copied into the ten name and ten score labels.
Imports System.io

Public Class TopScoreForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click

        ' Closing only ends the dialog; any update to the table was already saved during Load, so
        ' nothing is written here.
        Me.Close()

    End Sub

    Private Sub TopScoreForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim intCheck1, intCheck2 As Integer
        Dim isrFile As StreamReader
        Dim iswFile As StreamWriter
        ' Index 0 is the top row of the table. strPlayerTopScore is indexed by player, not by row;
        ' it holds that player's row number as text, or stays empty while the player is not on the
        ' table.
        Dim strNames(9), strScores(9), strPlayerTopScore(9) As String

        '----------------------------------------------------------------------
        'Open file if it exists. If it does not then create it.
        '----------------------------------------------------------------------

        If Not (File.Exists(Application.StartupPath & "\topscores.dat")) Then
            ' An empty file is created so the OpenText call below has something to open; reading
            ' it then yields no lines, which leaves every row blank.
            iswFile = File.CreateText(Application.StartupPath & "\topscores.dat")
            iswFile.Close()
        End If

        isrFile = File.OpenText(Application.StartupPath & "\topscores.dat")

        '----------------------------------------------------------------------
        'Read the top scores, and the players whom achieved them.
        '----------------------------------------------------------------------

        For intCheck1 = 0 To 9
            ' ReadLine returns Nothing once the file runs out, so a new or short file leaves the
            ' remaining rows unset rather than raising an error.
            strNames(intCheck1) = isrFile.ReadLine()
        Next

        For intCheck1 = 0 To 9
            strScores(intCheck1) = isrFile.ReadLine()
        Next

        isrFile.Close()

        '----------------------------------------------------------------------
        'If scores have been updated then...
        '----------------------------------------------------------------------
        If SharedClass.blnJustFinished = True Then

            ' Cleared first so that reopening this form later only displays the table and does not
            ' insert the same totals a second time.
            SharedClass.blnJustFinished = False 'Set flag to false

            'Compare the new score with the top 10 scores. If it is higher than
            'any of them then change the old score to the new score and move all the
            'top scores down 1.
            For intCheck1 = 0 To SharedClass.shrNumberOfPlayers - 1
                ' A total enters the table only by strictly beating the lowest row, so a total
                ' equal to row 9 stays out and on ties the older entry keeps its place. Val turns
                ' a blank score into 0, so any total above 0 fills an empty slot.
                If (SharedClass.shrTotalScore(intCheck1) > Val(strScores(9))) Then
                    strScores(9) = CStr(SharedClass.shrTotalScore(intCheck1))
                    strNames(9) = SharedClass.strPlayerName(intCheck1)
                    strPlayerTopScore(intCheck1) = "9"
                End If
                ' Walking upward, each time the total beats row intCheck2, that row's entry drops
                ' to intCheck2 + 1 and the player takes its place. On a descending table the
                ' player therefore climbs one row per success, and the last success is the final
                ' row. Example: rows 100, 90 … 10 and a total of 75 replace 10 in row 9, pass 20,
                ' 30, 40, 50, 60 and 70, stop below 80 and end in row 3.
                For intCheck2 = 8 To 0 Step -1
                    If (SharedClass.shrTotalScore(intCheck1) > Val(strScores(intCheck2))) Then
                        strScores(intCheck2 + 1) = strScores(intCheck2)
                        strNames(intCheck2 + 1) = strNames(intCheck2)
                        strScores(intCheck2) = CStr(SharedClass.shrTotalScore(intCheck1))
                        strNames(intCheck2) = SharedClass.strPlayerName(intCheck1)
                        strPlayerTopScore(intCheck1) = CStr(intCheck2)
                    End If
                Next

                '--------------------------------------------------------------
                'Increase the top score positions for all the other players
                'with a top position lower than the one which the current player was
                'moved to.
                '--------------------------------------------------------------
                If strPlayerTopScore(intCheck1) <> "" Then
                    For intCheck2 = 0 To SharedClass.shrNumberOfPlayers - 1
                        If intCheck2 <> intCheck1 AndAlso strPlayerTopScore(intCheck2) <> "" Then
                            If (Val(strPlayerTopScore(intCheck2)) >= Val(strPlayerTopScore(intCheck1))) Then
                                strPlayerTopScore(intCheck2) = CStr(Val(strPlayerTopScore(intCheck2)) + 1)
                            End If
                        End If
                    Next
                End If

            Next

            '------------------------------------------------------------------
            'Write the new scores back to the file
            '------------------------------------------------------------------
            iswFile = File.CreateText(Application.StartupPath & "\topscores.dat")

            ' CreateText above replaces the old contents, so the whole table is written back in
            ' the same ten-names-then-ten-scores order the reading loops expect.
            For intCheck1 = 0 To 9
                iswFile.WriteLine(strNames(intCheck1))
            Next

            For intCheck1 = 0 To 9
                iswFile.WriteLine(strScores(intCheck1))
            Next

            iswFile.Close()

            '------------------------------------------------------------------
            'Highlight the positions of the players who achieved a high score.
            '------------------------------------------------------------------
            For intCheck1 = 0 To SharedClass.shrNumberOfPlayers - 1
                ' Each row number selects that row's rank, name and score labels to bold. An empty
                ' position or "10" matches no case, so that player highlights nothing.
                Select Case strPlayerTopScore(intCheck1)
                    Case "0"
                        OneLabel.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                        Name1Label.Font = New Font("Arial", 8, FontStyle.Bold)
                        Score1Label.Font = New Font("Tahoma", 8, FontStyle.Bold)
                    Case "1"
                        TwoLabel.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                        Name2Label.Font = New Font("Arial", 8, FontStyle.Bold)
                        Score2Label.Font = New Font("Tahoma", 8, FontStyle.Bold)
                    Case "2"
                        ThreeLabel.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                        Name3Label.Font = New Font("Arial", 8, FontStyle.Bold)
                        Score3Label.Font = New Font("Tahoma", 8, FontStyle.Bold)
                    Case "3"
                        FourLabel.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                        Name4Label.Font = New Font("Arial", 8, FontStyle.Bold)
                        Score4Label.Font = New Font("Tahoma", 8, FontStyle.Bold)
                    Case "4"
                        FiveLabel.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                        Name5Label.Font = New Font("Arial", 8, FontStyle.Bold)
                        Score5Label.Font = New Font("Tahoma", 8, FontStyle.Bold)
                    Case "5"
                        SixLabel.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                        Name6Label.Font = New Font("Arial", 8, FontStyle.Bold)
                        Score6Label.Font = New Font("Tahoma", 8, FontStyle.Bold)
                    Case "6"
                        SevenLabel.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                        Name7Label.Font = New Font("Arial", 8, FontStyle.Bold)
                        Score7Label.Font = New Font("Tahoma", 8, FontStyle.Bold)
                    Case "7"
                        EightLabel.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                        Name8Label.Font = New Font("Arial", 8, FontStyle.Bold)
                        Score8Label.Font = New Font("Tahoma", 8, FontStyle.Bold)
                    Case "8"
                        NineLabel.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                        Name9Label.Font = New Font("Arial", 8, FontStyle.Bold)
                        Score9Label.Font = New Font("Tahoma", 8, FontStyle.Bold)
                    Case "9"
                        TenLabel.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                        Name10Label.Font = New Font("Arial", 8, FontStyle.Bold)
                        Score10Label.Font = New Font("Tahoma", 8, FontStyle.Bold)
                End Select
            Next

        End If

        '----------------------------------------------------------------------
        'Put the names and scores into the labels.
        '----------------------------------------------------------------------
        Name1Label.Text = strNames(0)
        Name2Label.Text = strNames(1)
        Name3Label.Text = strNames(2)
        Name4Label.Text = strNames(3)
        Name5Label.Text = strNames(4)
        Name6Label.Text = strNames(5)
        Name7Label.Text = strNames(6)
        Name8Label.Text = strNames(7)
        Name9Label.Text = strNames(8)
        Name10Label.Text = strNames(9)

        ' These assignments run on every load, after any update, so the labels show the table as
        ' last saved whether or not a game just finished.
        Score1Label.Text = strScores(0)
        Score2Label.Text = strScores(1)
        Score3Label.Text = strScores(2)
        Score4Label.Text = strScores(3)
        Score5Label.Text = strScores(4)
        Score6Label.Text = strScores(5)
        Score7Label.Text = strScores(6)
        Score8Label.Text = strScores(7)
        Score9Label.Text = strScores(8)
        Score10Label.Text = strScores(9)

    End Sub
End Class
