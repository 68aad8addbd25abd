''' <summary>
''' Tests the File menu and About items: viewing and clearing the top-score file, the About dialog,
''' and the quit question on Exit. Each menu action opens a modal dialog, which the queued Ui
''' answers close.
''' </summary>
Public Class MenuTests

    <Fact>
    Public Sub ViewShowsTheTopScoresFileAndClearEmptiesItOnYesOnly()
        Dim strFile = DataFile("topscores.dat")
        IO.File.WriteAllLines(strFile, {"Ann", "Bob", "", "", "", "", "", "", "", "", "300", "250", "", "", "", "", "", "", "", ""})
        ' Clearing the flag makes View Top Scores only display the file, without merging any
        ' totals.
        SharedClass.blnJustFinished = False
        Dim strShown = ""
        Dim lstAsked As New List(Of String)
        Using frm As New ZonkoForm()
            frm.Show()
            Answer(Sub(f)
                       strShown = String.Join(",", {"Name1Label", "Score1Label", "Name2Label", "Score2Label", "Name3Label"}.Select(Function(n) Ctl(Of Label)(f, n).Text))
                       f.Close()
                   End Sub)
            Menu(frm, "&File", "&View Top Scores")
            ' The third slot's name is empty because the file holds only two entries.
            Assert.Equal("Ann,300,Bob,250,", strShown)

            ' No must leave all 20 lines of the file in place.
            Answer(Reply(DialogResult.No, lstAsked))
            Menu(frm, "&File", "&Clear Top Scores")
            Assert.Equal(20, IO.File.ReadAllLines(strFile).Length)
            Answer(Reply(DialogResult.Yes, lstAsked))
            Menu(frm, "&File", "&Clear Top Scores")
            ' Yes empties the file to zero bytes rather than deleting it.
            Assert.Equal(0L, New IO.FileInfo(strFile).Length)
            Assert.Equal({"Are you sure you want to clear the top scores?", "Are you sure you want to clear the top scores?"}, lstAsked)
        End Using
        IO.File.Delete(strFile)
    End Sub

    <Fact>
    Public Sub AboutShowsTheLogo()
        Dim strTitle = "", imgLogo As Image = Nothing
        Using frm As New ZonkoForm()
            frm.Show()
            Answer(Sub(f)
                       strTitle = f.Text
                       imgLogo = Ctl(Of PictureBox)(f, "ProgramLogoPictureBox").Image
                       ' Pressing OK lets the dialog close itself, instead of being cancelled
                       ' because no answer is left.
                       CType(f.Controls("OKButton"), Button).PerformClick()
                   End Sub)
            Menu(frm, "&About")
        End Using
        Assert.Equal("About", strTitle)
        Assert.IsType(Of Bitmap)(imgLogo)
        ' The About dialog used up its one queued answer.
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub ClosingAsksOnlyWhileAGameIsOnAndNoKeepsTheWindow()
        Dim lstAsked As New List(Of String)
        Using frm = NewGame("Ann")
            Answer(Reply(DialogResult.No, lstAsked))
            Menu(frm, "&File", "E&xit")
            Assert.True(frm.Visible)
            Answer(Reply(DialogResult.Yes, lstAsked))
            Menu(frm, "&File", "E&xit")
            Assert.False(frm.Visible)
        End Using
        Assert.Equal({"Are you sure you want to quit?", "Are you sure you want to quit?"}, lstAsked)

        Using frm As New ZonkoForm()
            frm.Show()
            Answer(Reply(DialogResult.No, lstAsked))
            Menu(frm, "&File", "E&xit")
            Assert.False(frm.Visible)
        End Using
        ' The count is still 2, so the form with no game on asked nothing.
        Assert.Equal(2, lstAsked.Count)
        ' The sound setting is saved on close, so the file is removed to keep other tests
        ' unaffected.
        IO.File.Delete(DataFile("soundsetting.dat"))
    End Sub

End Class
