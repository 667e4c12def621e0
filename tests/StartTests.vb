Public Class StartTests
    <Fact>
    Public Sub SplashShowsVersionAndCopyrightAndTheMainWindowHoldsTheHives()
        Using splash As New Global.EasyReg.EasyRegSplash()
            splash.Show()
            Assert.Equal(ProgramVersion, splash.Version.Text)
            Assert.Equal("© Copyright LorveNo 2020. All Rights Reserved.", splash.Copyright.Text)
        End Using
        Using window As New MainWindow()
            window.Show()
            Dim computer = window.tvTree.Nodes(0)
            Assert.Equal("Computer", computer.Text)
            Dim hives As New List(Of String)
            For Each hive As TreeNode In computer.Nodes
                hives.Add(hive.Text)
            Next
            ' The comparison is order-sensitive, so the tree must list the hives in exactly this
            ' order.
            Assert.Equal({"HKEY_CLASSES_ROOT", "HKEY_CURRENT_CONFIG", "HKEY_CURRENT_USER", "HKEY_LOCAL_MACHINE", "HKEY_USERS"}, hives)
        End Using
    End Sub
End Class
