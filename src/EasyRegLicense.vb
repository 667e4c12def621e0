''' <summary>
''' Validates and stores a registration. The entered email and key are trimmed. An empty email, or a
''' key that differs from CalcLicense of that email, gets an error message and nothing is saved.
''' Otherwise both are written to the current-user registry key named by strRegKey, copied into the
''' shared module fields, and the dialog result is set to OK.
''' </summary>
Public Class EasyRegLicense

    Private Sub butRegister_Click(sender As Object, e As EventArgs) Handles butRegister.Click
        Dim strNewEmail As String = txtEmail.Text.Trim
        Dim strNewLicense As String = txtLicense.Text.Trim
        If strNewEmail = "" OrElse strNewLicense <> EasyRegShared.CalcLicense(strNewEmail) Then
            lblMessage.Text = "The license key is not valid."
            Exit Sub
        End If
        Dim rkEasyReg As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(EasyRegShared.strRegKey)
        rkEasyReg.SetValue("email", strNewEmail)
        rkEasyReg.SetValue("license", strNewLicense)
        rkEasyReg.Close()
        rkEasyReg.Dispose()
        EasyRegShared.strEmail = strNewEmail
        EasyRegShared.strLicense = strNewLicense
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
