''' <summary>
''' Shows the EULA text from resources when loaded, and disposes itself once Agree is clicked.
''' </summary>
Public Class EasyRegEULA

    Private Sub EasyRegEULA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        EULA.Text = My.Resources.eula
    End Sub

    Private Sub Agree_Click(sender As Object, e As EventArgs) Handles Agree.Click
        Me.Dispose()
    End Sub
End Class
