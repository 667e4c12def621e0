<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The main window with its Shown step (licence check, startup report, EULA) left out:
' the tests of its jobs begin behind the licence check.
Friend Class MainWindow
    Inherits Global.EasyReg.EasyReg
    Protected Overrides Sub OnShown(e As EventArgs)
    End Sub
End Class

' An HTTP listener on the address that the tests' App.config names, answering every request with one body.
Friend Class LocalServer
    Implements IDisposable
    Public Const Url As String = "http://127.0.0.1:18765/"
    Public ReadOnly Requests As New List(Of String)
    Private ReadOnly listener As New System.Net.HttpListener()

    Public Sub New(body As String)
        listener.Prefixes.Add(Url)
        listener.Start()
        Threading.Tasks.Task.Run(
            Sub()
                Try
                    Do
                        Dim context = listener.GetContext()
                        Requests.Add(context.Request.Url.PathAndQuery)
                        Dim bytes = Text.Encoding.UTF8.GetBytes(body)
                        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
                        context.Response.Close()
                    Loop
                Catch ex As Exception
                End Try
            End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Close()
    End Sub
End Class

Friend Module Dialogs
    ' The version that Application.ProductVersion gives inside the program.
    Public ReadOnly ProgramVersion As String = GetType(Global.EasyReg.EasyReg).Assembly.GetCustomAttributes(GetType(Reflection.AssemblyInformationalVersionAttribute), False)(0).InformationalVersion

    ' Runs show, which opens a modal dialog of type T, and hands that dialog to answer once it is up.
    Public Function Answer(Of T As Form)(show As Func(Of DialogResult), answerWith As Action(Of T)) As DialogResult
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each open As Form In Application.OpenForms
                        If TypeOf open Is T AndAlso open.Visible Then
                            timer.Stop()
                            answerWith(DirectCast(open, T))
                            Exit For
                        End If
                    Next
                End Sub
            timer.Start()
            Return show()
        End Using
    End Function
End Module
