' Tests the registration dialog against a throwaway registry path. The constructor redirects
' strRegKey and deletes that key. Dispose deletes it again and restores the saved path. Each test
' therefore starts with no stored registration, and the program's real key is left alone.
Imports Microsoft.Win32

Public Class EasyRegLicenseTests
    Implements IDisposable
    ''' <summary>
    ''' Field initializers run before New redirects the shared field, so this captures the real path
    ''' that Dispose puts back for later test classes.
    ''' </summary>
    Private ReadOnly savedRegKey As String = Global.EasyReg.EasyRegShared.strRegKey

    Public Sub New()
        Global.EasyReg.EasyRegShared.strRegKey = "Software\EasyRegTests\License"
        Registry.CurrentUser.DeleteSubKeyTree(Global.EasyReg.EasyRegShared.strRegKey, False)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Registry.CurrentUser.DeleteSubKeyTree(Global.EasyReg.EasyRegShared.strRegKey, False)
        Global.EasyReg.EasyRegShared.strRegKey = savedRegKey
    End Sub

    <Theory>
    <InlineData("someone@example.com", "not-a-key")>
    <InlineData("", "not-a-key")>
    Public Sub AWrongKeyOrAnEmptyEmailIsRefusedAndNothingStored(email As String, key As String)
        Using dialog As New Global.EasyReg.EasyRegLicense()
            dialog.Show()
            dialog.txtEmail.Text = email
            dialog.txtLicense.Text = key
            dialog.butRegister.PerformClick()
            Assert.True(dialog.Visible)
            Assert.Equal("The license key is not valid.", dialog.lblMessage.Text)
        End Using
        ' OpenSubKey returns Nothing for an absent key, which proves neither a wrong key nor an
        ' empty email caused a registry write.
        Assert.Null(Registry.CurrentUser.OpenSubKey(Global.EasyReg.EasyRegShared.strRegKey))
    End Sub

    <Fact>
    Public Sub CancelReturnsCancel()
        Using dialog As New Global.EasyReg.EasyRegLicense()
            Assert.Equal(DialogResult.Cancel, Answer(Of Global.EasyReg.EasyRegLicense)(Function() dialog.ShowDialog(), Sub(shown) shown.butCancel.PerformClick()))
        End Using
    End Sub
End Class
