' Tests the registry browser window over a fixture key under the current user. The constructor
' rebuilds the key with six values of different kinds and one child subkey. It then shows a
' MainWindow whose Shown step is skipped, so no licence check runs. The tests drive the tree and
' list view, checking the title, sorted value rows, subkey loading, select-all, copying to the
' clipboard, the About dialog and Exit.
Imports Microsoft.Win32

Public Class MainFormTests
    Implements IDisposable
    Private Const TestKey As String = "Software\EasyRegTests"
    ''' <summary>
    ''' xUnit creates a new class instance for each test, so every test gets its own window, which
    ''' Dispose disposes.
    ''' </summary>
    Private ReadOnly window As New MainWindow()

    Public Sub New()
        ' Deleting first, without throwing if the key is missing, clears anything a failed run
        ' left behind. The list then holds exactly the six values set below.
        Registry.CurrentUser.DeleteSubKeyTree(TestKey, False)
        Using key = Registry.CurrentUser.CreateSubKey(TestKey)
            ' Names are added out of alphabetical order, so the listing test can tell sorting
            ' apart from insertion order.
            key.SetValue("b string", "text", RegistryValueKind.String)
            key.SetValue("a expand", "dir\x", RegistryValueKind.ExpandString)
            key.SetValue("c binary", New Byte() {1, 171, 16}, RegistryValueKind.Binary)
            key.SetValue("e dword", 42, RegistryValueKind.DWord)
            ' This value is beyond the 32-bit range, so the expected 5000000000 proves QWord
            ' values are shown in full.
            key.SetValue("f qword", 5000000000L, RegistryValueKind.QWord)
            key.SetValue("d multi", New String() {"one", "two"}, RegistryValueKind.MultiString)
            key.CreateSubKey("child").Close()
        End Using
        window.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        window.Dispose()
        Registry.CurrentUser.DeleteSubKeyTree(TestKey, False)
    End Sub

    Private Function OpenTestKey() As TreeNode
        ' Nodes(name) finds a child by its key. Each level is expanded before the next lookup so
        ' its subkeys are present.
        Dim currentUser = window.tvTree.Nodes(0).Nodes("HKEY_CURRENT_USER")
        currentUser.Expand()
        Dim software = currentUser.Nodes("Software")
        software.Expand()
        Dim node = software.Nodes("EasyRegTests")
        ' Selecting the node is what makes the window list the key's values and update its title.
        window.tvTree.SelectedNode = node
        Return node
    End Function

    Private Function Row(item As ListViewItem) As String
        Return item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text
    End Function

    <Fact>
    Public Sub SelectingAKeyListsItsValuesSorted()
        OpenTestKey()
        Assert.Equal("EasyReg - Computer\HKEY_CURRENT_USER\Software\EasyRegTests", window.Text, ignoreCase:=True)
        Dim rows As New List(Of String)
        For Each item As ListViewItem In window.lvKey.Items
            rows.Add(Row(item))
        Next
        ' Multi-string parts are joined with vbCr. Each binary byte appears as two hex digits
        ' followed by a space, so bytes 1, 171 and 16 read as 01 AB 10 with a trailing space.
        Assert.Equal({"a expand|ExpandString|dir\x", "b string|String|text", "c binary|Binary|01 AB 10 ",
                      "d multi|MultiString|one" & vbCr & "two", "e dword|DWord|42", "f qword|QWord|5000000000"}, rows)
    End Sub

    <Fact>
    Public Sub ExpandingAKeyLoadsItsSubkeys()
        Dim node = OpenTestKey()
        ' Exactly the one child created in the constructor is expected after expansion.
        Assert.Equal(1, node.Nodes.Count)
        Assert.Equal("child", node.Nodes(0).Text)
    End Sub

    <Fact>
    Public Sub CtrlASelectsEveryValue()
        ' OnKeyDown is protected, so it is called through reflection to give the list view Ctrl+A
        ' as the keyboard would.
        OpenTestKey()
        ' The key as the list view gets it from the keyboard.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(window.lvKey, {New KeyEventArgs(Keys.Control Or Keys.A)})
        ' All six fixture values must be selected.
        Assert.Equal(6, window.lvKey.SelectedItems.Count)
    End Sub

    <Fact>
    Public Sub CopyPutsTheKeyPathOrTheSelectedValuesOnTheClipboard()
        OpenTestKey()
        ' The tree is focused before the first copy item is clicked and the list before the
        ' second, and each must copy from the focused control.
        window.tvTree.Focus()
        window.CopyToolStripMenuItem.PerformClick()
        Assert.Equal("Computer\HKEY_CURRENT_USER\Software\EasyRegTests", Clipboard.GetText(), ignoreCase:=True)

        window.lvKey.Focus()
        ' In sorted order, items 1 and 4 are "b string" and "e dword". Each becomes a
        ' tab-separated row ending in vbCrLf.
        window.lvKey.Items(1).Selected = True
        window.lvKey.Items(4).Selected = True
        window.CopyToolStripMenuItem1.PerformClick()
        Assert.Equal("b string" & vbTab & "String" & vbTab & "text" & vbCrLf & "e dword" & vbTab & "DWord" & vbTab & "42" & vbCrLf, Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersion()
        Dim version As String = Nothing
        Dim result = Answer(Of Global.EasyReg.EasyRegAbout)(
            Function()
                ' The click opens About modally, so it returns only after Answer has clicked OK.
                ' The None returned below is not checked.
                window.AboutToolStripMenuItem.PerformClick()
                Return DialogResult.None
            End Function,
            Sub(about)
                version = about.lblVersion.Text
                about.butOK.PerformClick()
            End Sub)
        Assert.Equal("Version: " & ProgramVersion, version)
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        window.ExitToolStripMenuItem.PerformClick()
        ' Exit must close the window, and a form shown non-modally is disposed when it closes.
        Assert.True(window.IsDisposed)
    End Sub
End Class
