Imports System.Runtime.InteropServices

''' <summary>
''' Captures what the sound output prints on standard error while an action runs, and checks which
''' sounds a roll plays. It also checks that the Sound menu choice is saved to soundsetting.dat on
''' close and read back by a new form.
''' </summary>
Public Class SoundTests

    <DllImport("libc")>
    Private Shared Function dup(fd As Integer) As Integer
    End Function

    <DllImport("libc")>
    Private Shared Function dup2(oldfd As Integer, newfd As Integer) As Integer
    End Function

    ''' <summary>What the sound device stand-in prints on standard error while the action runs.</summary>
    Private Shared Function SoundsDuring(action As Action) As String
        Dim strLog = IO.Path.GetTempFileName()
        ' Saves a copy of descriptor 2 (standard error), so it can be put back afterwards.
        Dim intSaved = dup(2)
        Using fs As New IO.FileStream(strLog, IO.FileMode.Create)
            ' Points descriptor 2 at the log file, so that native writes to standard error go
            ' there.
            dup2(fs.SafeFileHandle.DangerousGetHandle().ToInt32(), 2)
            Try
                action()
            Finally
                ' Restores standard error even if the action throws.
                dup2(intSaved, 2)
            End Try
        End Using
        ' The file is read only after the stream has closed, so all output has been written.
        Return IO.File.ReadAllText(strLog)
    End Function

    <Fact>
    Public Sub SoundOnPlaysTheRollSoundsOffPlaysNoneAndTheChoiceSurvivesARestart()
        IO.File.Delete(DataFile("soundsetting.dat"))
        Using frm = NewGame("Ann")
            ' With no settings file, the first Sound item (On) is checked.
            Assert.True(frm.Menu.MenuItems(1).MenuItems(0).Checked)
            Dim strOn = SoundsDuring(Sub() Roll(frm))
            Assert.Matches("dice_shake\.wav flags=0x9\n.*dice\.wav flags=0x1\n", strOn)

            Menu(frm, "&Sound", "O&ff")
            Assert.Equal("", SoundsDuring(Sub() Roll(frm)))

            ' Hiding TotalLabel lets the form close without the quit question, and closing saves
            ' the sound setting.
            CloseGame(frm)
        End Using
        Assert.Equal("0", IO.File.ReadAllText(DataFile("soundsetting.dat")).Trim())
        Using frmAgain As New ZonkoForm()
            frmAgain.Show()
            ' The new form reads the saved "0" and checks Off, the second item.
            Assert.True(frmAgain.Menu.MenuItems(1).MenuItems(1).Checked)
            Assert.False(frmAgain.Menu.MenuItems(1).MenuItems(0).Checked)
            frmAgain.Close()
        End Using
        IO.File.Delete(DataFile("soundsetting.dat"))
    End Sub

End Class
