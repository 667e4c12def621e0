''' <summary>
''' Runs an update check once the form is visible. It fetches a version string from the address in
''' the UpdateURL app setting and compares it with the running product version. The link stays
''' hidden unless the two differ.
''' </summary>
Public Class EasyRegUpdate

    Private Sub EasyRegUpdate_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Message.Text = "Checking for update"
        LorveNoLink.Visible = False
        ' Repaint and pump messages so the checking text shows before the web call runs
        ' synchronously on the UI thread.
        Me.Refresh()
        System.Windows.Forms.Application.DoEvents()

        Dim LatestVersion As String
        Try
            LatestVersion = EasyRegShared.GetFromWeb(System.Configuration.ConfigurationManager.AppSettings("UpdateURL")).Trim
            If (LatestVersion = "ERROR") Then
                Message.Text = "Unable to connect to the Internet to check for the latest version."
            ElseIf (LatestVersion = Application.ProductVersion.Trim) Then
                Message.Text = "EasyReg is up to date."
            Else
                Message.Text = "A new version is available." & vbNewLine & "Your version: " & Application.ProductVersion.Trim & vbNewLine & "Latest version: " & LatestVersion
                LorveNoLink.Visible = True
            End If

        Catch ex As Exception
            Message.Text = "Unable to connect to the Internet to check for the latest version."
        End Try
    End Sub

    Private Sub LorveNoLink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LorveNoLink.LinkClicked
        System.Diagnostics.Process.Start("https://www.lorveno.com/")
    End Sub
End Class
