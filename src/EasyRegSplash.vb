Public NotInheritable Class EasyRegSplash

    Private Sub EasyRegSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Version.Text = Application.ProductVersion
        Me.Copyright.Text = My.Application.Info.Copyright


    End Sub
End Class
