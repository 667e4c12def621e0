''' <summary>
''' Code-behind for the about dialog. On load it shows the running product version, the OK button
''' closes the form, and each link label passes a fixed web or mail link to the shell so the
''' system's default handler opens it.
''' </summary>
Public Class EasyRegAbout

    Private Sub About_Load(sender As Object, e As EventArgs) Handles Me.Load
        lblVersion.Text = "Version: " & Application.ProductVersion
    End Sub

    Private Sub butOK_Click(sender As Object, e As EventArgs) Handles butOK.Click
        Me.Close()
    End Sub

    Private Sub VisitLorveNo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles VisitLorveNo.LinkClicked
        System.Diagnostics.Process.Start("https://www.lorveno.com/")
    End Sub

    Private Sub OrdersLorveNo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles OrdersLorveNo.LinkClicked
        System.Diagnostics.Process.Start("mailto:orders@lorveno.com?subject=EasyReg%20Pricing")
    End Sub
End Class
