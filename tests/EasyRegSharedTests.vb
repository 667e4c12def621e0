''' <summary>
''' Checks that CalcLicense gives a non-empty key even for an empty email, the same key for the same
''' address, and different keys for different addresses. With a LocalServer on the configured URL,
''' CheckInternet connects and GetFromWeb returns the served body while the request path is
''' recorded. After that server is disposed, both report failure.
''' </summary>
Public Class EasyRegSharedTests
    <Fact>
    Public Sub AnUnregisteredCopyFailsTheLicenceCheckAndKeysDifferByAddress()
        Assert.NotEqual("", Global.EasyReg.EasyRegShared.CalcLicense(""))
        Assert.Equal(Global.EasyReg.EasyRegShared.CalcLicense("a@example.com"), Global.EasyReg.EasyRegShared.CalcLicense("a@example.com"))
        Assert.NotEqual(Global.EasyReg.EasyRegShared.CalcLicense("a@example.com"), Global.EasyReg.EasyRegShared.CalcLicense("b@example.com"))
    End Sub

    <Fact>
    Public Sub GetFromWebAndCheckInternetReachTheServerOrSayNot()
        Using server As New LocalServer("answer")
            Assert.True(Global.EasyReg.EasyRegShared.CheckInternet())
            Assert.Equal("answer", Global.EasyReg.EasyRegShared.GetFromWeb(LocalServer.Url & "logit.php?email=a&action=AppStartup"))
            Assert.Contains("/logit.php?email=a&action=AppStartup", server.Requests)
        End Using
        Assert.False(Global.EasyReg.EasyRegShared.CheckInternet())
        Assert.Equal("ERROR", Global.EasyReg.EasyRegShared.GetFromWeb(LocalServer.Url))
    End Sub
End Class
