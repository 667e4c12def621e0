''' <summary>
''' Shows the update form non-modally three times and checks its message and link visibility. The
''' first LocalServer answers with the program's own version plus a line feed, and the form must
''' still say it is up to date. The second answers with a higher version and expects both versions
''' listed. The last has no server and expects the unreachable message.
''' </summary>
Public Class EasyRegUpdateTests
    Private Function Check() As Global.EasyReg.EasyRegUpdate
        Dim update As New Global.EasyReg.EasyRegUpdate()
        update.Show()
        Return update
    End Function

    <Fact>
    Public Sub SaysUpToDateNewVersionOrUnableToConnect()
        Using server As New LocalServer(ProgramVersion & vbLf), update = Check()
            Assert.Equal("EasyReg is up to date.", update.Message.Text)
            Assert.False(update.LorveNoLink.Visible)
        End Using
        Using server As New LocalServer("99.0.0"), update = Check()
            Assert.Equal("A new version is available." & vbNewLine & "Your version: " & ProgramVersion & vbNewLine & "Latest version: 99.0.0", update.Message.Text)
            Assert.True(update.LorveNoLink.Visible)
        End Using
        Using update = Check()
            Assert.Equal("Unable to connect to the Internet to check for the latest version.", update.Message.Text)
        End Using
    End Sub
End Class
