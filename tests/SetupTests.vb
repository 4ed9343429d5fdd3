''' <summary>
''' Checks that Done on SetupForm with an unreadable bout limit shows a dialog and keeps the form
''' open with its edits. It then checks that a readable value closes the form and saves all the
''' settings.
''' </summary>
Public Class SetupTests
    <Fact>
    Public Sub DoneWithANumberItCannotReadSaysSoAndKeepsTheEdits()
        StartMeet(0)
        Pairings.My.Settings.UseDoubleBuffering = True
        Using f As New SetupForm()
            f.Show()
            f.MaxMatchesPerMeet.Text = "abc"
            f.DoubleBufferCheckbox.Checked = False
            ' The returned title proves an error dialog was shown before it was dismissed.
            Assert.NotNull(CloseDialogOpenedBy(Sub() f.Done.PerformClick()))
            Assert.True(f.Visible)
            Assert.False(f.DoubleBufferCheckbox.Checked)

            f.MaxMatchesPerMeet.Text = "3"
            f.Done.PerformClick()
            Assert.False(f.Visible)
        End Using
        Assert.Equal(3S, Pairings.My.Settings.MaxBoutsPerMeet)
        Assert.False(Pairings.My.Settings.UseDoubleBuffering)
    End Sub
End Class
