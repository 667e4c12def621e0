''' <summary>
''' Opens the agreement dialog modally and uses Answer to read its text and click Agree once it is
''' visible. It then checks that ShowDialog returned OK and that the text starts with the agreement
''' heading and contains its acceptance clause.
''' </summary>
Public Class EasyRegEULATests
    <Fact>
    Public Sub ShowsTheAgreementAndAgreeClosesWithOK()
        Dim text As String = Nothing
        Using eula As New Global.EasyReg.EasyRegEULA()
            Dim result = Answer(Of Global.EasyReg.EasyRegEULA)(
                Function() eula.ShowDialog(),
                Sub(shown)
                    text = shown.EULA.Text
                    shown.Agree.PerformClick()
                End Sub)
            Assert.Equal(DialogResult.OK, result)
        End Using
        Assert.StartsWith("END USER LICENSE AGREEMENT", text.Trim())
        Assert.Contains("By downloading, installing, copying, using this EasyReg software", text)
    End Sub
End Class
