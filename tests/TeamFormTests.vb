''' <summary>
''' Checks that cancelling TeamForm's roster browse leaves the typed file name untouched.
''' </summary>
Public Class TeamFormTests
    <Fact>
    Public Sub ACancelledBrowseKeepsTheTypedRosterFile()
        Using f As New TeamForm()
            f.Setup("Information for Home Team", NewTeam("HOM"))
            f.Show()
            f.RosterFile.Text = "typed.csv"
            ' The file dialog is closed as a user's Cancel would close it.
            Assert.NotNull(CloseDialogOpenedBy(Sub() f.findFile.PerformClick()))
            Assert.Equal("typed.csv", f.RosterFile.Text)
        End Using
    End Sub
End Class
