''' <summary>
''' A read-only viewer for the Windows registry: a tree of keys under a "Computer" root, and a list
''' of the values in the selected key. On load, the form reads the saved email, license and EULA
''' flag into EasyRegShared. It then builds one node per hive and fills each with its first level of
''' subkeys. When shown, it checks the license and the EULA, either of which can end the program.
''' Subkeys load one level ahead as nodes expand, and selecting a node maps its tree path back to a
''' hive and subkey to list its values. The copy commands put the selected path or value rows on the
''' clipboard.
''' </summary>
Public Class EasyReg
    ''' <summary>
    ''' The hive names serve as both node key and node text. LoadSubKeys and LoadData depend on them
    ''' matching the "Computer\&lt;hive&gt;" prefixes they test.
    ''' </summary>
    Dim HiveCollection As New List(Of String)
    Private Sub EasyReg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try ' Load License and EULA
            ' Creating the key first means the OpenSubKey on the next line finds it even on a
            ' first run, instead of returning Nothing.
            Microsoft.Win32.Registry.CurrentUser.CreateSubKey(EasyRegShared.strRegKey)
            Dim rkEasyReg As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(EasyRegShared.strRegKey)
            ' GetValue returns Nothing for a missing email or license, and the checks after the
            ' Try turn that into "". EULA defaults to False, and the string "True" written by
            ' EasyReg_Shown is converted to Boolean on assignment.
            EasyRegShared.strEmail = rkEasyReg.GetValue("email")
            EasyRegShared.strLicense = rkEasyReg.GetValue("license")
            EasyRegShared.blnEULA = rkEasyReg.GetValue("EULA", False)
            rkEasyReg.Close()
            rkEasyReg.Dispose()
        Catch ex As Exception
        End Try
        ' These checks also cover the case where the Try failed partway, so later string
        ' comparisons and concatenations never see Nothing.
        If IsNothing(EasyRegShared.strEmail) Then EasyRegShared.strEmail = ""
        If IsNothing(EasyRegShared.strLicense) Then EasyRegShared.strLicense = ""
        tvTree.Sort()
        HiveCollection.Add("HKEY_CLASSES_ROOT")
        HiveCollection.Add("HKEY_CURRENT_USER")
        HiveCollection.Add("HKEY_LOCAL_MACHINE")
        HiveCollection.Add("HKEY_USERS")
        HiveCollection.Add("HKEY_CURRENT_CONFIG")

        ' "Computer" becomes the first segment of every FullPath, which is why LoadSubKeys and
        ' LoadData strip "Computer\<hive>" before opening a key.
        Dim nodeComputer As New TreeNode()
        nodeComputer.Text = "Computer"
        nodeComputer.ImageIndex = 0
        tvTree.Nodes.Add(nodeComputer)

        For Each strHive As String In HiveCollection
            ' Image 1 is used normally and image 2 when selected. Loading each hive's subkeys here
            ' gives the hive nodes children, so they can be expanded before BeforeExpand has run.
            Dim nodeHive As TreeNode = nodeComputer.Nodes.Add(strHive, strHive, 1, 2)
            LoadSubKeys(nodeHive)
            nodeHive = Nothing
        Next
        nodeComputer.Expand()
        nodeComputer = Nothing
    End Sub

    Private Sub EasyReg_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The license counts as valid only when the stored value equals CalcLicense of the stored
        ' email. Otherwise the license dialog opens, and Cancel ends the whole process.
        If EasyRegShared.strLicense <> EasyRegShared.CalcLicense(EasyRegShared.strEmail) Then
            If EasyRegLicense.ShowDialog() = Windows.Forms.DialogResult.Cancel Then End
        End If
        ' The startup notice is sent only when CheckInternet is true. The email is concatenated
        ' into the query string unchanged.
        If EasyRegShared.CheckInternet Then EasyRegShared.GetFromWeb(EasyRegShared.strLicenseURL & "logit.php?email=" & EasyRegShared.strEmail & "&action=AppStartup")
        If EasyRegShared.blnEULA = False Then
            ' If the EULA is declined, the form is disposed. If it is accepted, "True" is saved so
            ' that Load reads it next time and the dialog is skipped.
            Dim result = EasyRegEULA.ShowDialog(Me)
            If result = DialogResult.Cancel Then
                Dispose()
            Else
                Microsoft.Win32.Registry.CurrentUser.CreateSubKey(EasyRegShared.strRegKey)
                ' The second argument opens the key writable, which SetValue needs.
                Dim rkEasyReg As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(EasyRegShared.strRegKey, True)
                rkEasyReg.SetValue("EULA", "True")
                rkEasyReg.Close()
                rkEasyReg.Dispose()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The children of the expanding node already exist, so this loads their children so that each
    ''' one can expand in turn. Children that already have descendants are skipped to avoid adding
    ''' duplicates. A key with no subkeys stays empty and is queried again on every expand of its
    ''' parent.
    ''' </summary>
    Private Sub tvTree_BeforeExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles tvTree.BeforeExpand
        Cursor = Cursors.WaitCursor
        For Each Node As TreeNode In e.Node.Nodes
            If Node.GetNodeCount(True) <= 0 Then
                LoadSubKeys(Node)
            End If
        Next
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' This maps a tree path to a registry key. For example, "Computer\HKEY_CURRENT_USER\Software"
    ''' loses "Computer\HKEY_CURRENT_USER\" and opens "Software" under CurrentUser. For a hive node,
    ''' the first Replace finds nothing and the second leaves "", which opens the hive root. The
    ''' prefixes do not overlap, so at most one branch matches.
    ''' </summary>
    Private Sub LoadSubKeys(ByVal node As TreeNode)
        Dim strHive As String = node.FullPath
        Dim rkHive As Microsoft.Win32.RegistryKey
        ' OpenSubKey is called without a writable flag, so keys are opened read-only.
        Try
            If node.FullPath.StartsWith("Computer\HKEY_CLASSES_ROOT") Then
                strHive = strHive.Replace("Computer\HKEY_CLASSES_ROOT\", "")
                strHive = strHive.Replace("Computer\HKEY_CLASSES_ROOT", "")
                rkHive = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(strHive)
            End If
            If node.FullPath.StartsWith("Computer\HKEY_CURRENT_USER") Then
                strHive = strHive.Replace("Computer\HKEY_CURRENT_USER\", "")
                strHive = strHive.Replace("Computer\HKEY_CURRENT_USER", "")
                rkHive = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(strHive)
            End If
            If node.FullPath.StartsWith("Computer\HKEY_LOCAL_MACHINE") Then
                strHive = strHive.Replace("Computer\HKEY_LOCAL_MACHINE\", "")
                strHive = strHive.Replace("Computer\HKEY_LOCAL_MACHINE", "")
                rkHive = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(strHive)
            End If
            If node.FullPath.StartsWith("Computer\HKEY_USERS") Then
                strHive = strHive.Replace("Computer\HKEY_USERS\", "")
                strHive = strHive.Replace("Computer\HKEY_USERS", "")
                rkHive = Microsoft.Win32.Registry.Users.OpenSubKey(strHive)
            End If
            If node.FullPath.StartsWith("Computer\HKEY_CURRENT_CONFIG") Then
                strHive = strHive.Replace("Computer\HKEY_CURRENT_CONFIG\", "")
                strHive = strHive.Replace("Computer\HKEY_CURRENT_CONFIG", "")
                rkHive = Microsoft.Win32.Registry.CurrentConfig.OpenSubKey(strHive)
            End If
        Catch ex As Exception
        End Try
        ' rkHive stays Nothing if no prefix matched, if the key is missing, or if opening threw,
        ' for example when access is denied. The node is then left without children.
        If Not IsNothing(rkHive) Then
            Try
                ' If listing fails, the Catch keeps any children already added and still lets the
                ' key be closed.
                Dim Children() As String = rkHive.GetSubKeyNames
                For Each Child As String In Children
                    node.Nodes.Add(Child, Child, 1, 2)
                Next
            Catch ex As System.Exception
            End Try
            rkHive.Close()
        End If
    End Sub

    ''' <summary>
    ''' The title shows the full path, and the list is cleared so that LoadData's rows replace the
    ''' previous key's values.
    ''' </summary>
    Private Sub tvTree_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvTree.AfterSelect
        Text = "EasyReg - " & tvTree.SelectedNode.FullPath
        lvKey.Items.Clear()
        LoadData(tvTree.SelectedNode)
    End Sub

    ''' <summary>
    ''' The path-to-key mapping here matches LoadSubKeys. Each value becomes one row of name, type
    ''' text and display text.
    ''' </summary>
    Private Sub LoadData(ByVal node As TreeNode)
        Cursor = Cursors.WaitCursor
        Dim strHive As String = node.FullPath
        Dim rkHive As Microsoft.Win32.RegistryKey
        Try
            If node.FullPath.StartsWith("Computer\HKEY_CLASSES_ROOT") Then
                strHive = strHive.Replace("Computer\HKEY_CLASSES_ROOT\", "")
                strHive = strHive.Replace("Computer\HKEY_CLASSES_ROOT", "")
                rkHive = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(strHive)
            End If
            If node.FullPath.StartsWith("Computer\HKEY_CURRENT_USER") Then
                strHive = strHive.Replace("Computer\HKEY_CURRENT_USER\", "")
                strHive = strHive.Replace("Computer\HKEY_CURRENT_USER", "")
                rkHive = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(strHive)
            End If
            If node.FullPath.StartsWith("Computer\HKEY_LOCAL_MACHINE") Then
                strHive = strHive.Replace("Computer\HKEY_LOCAL_MACHINE\", "")
                strHive = strHive.Replace("Computer\HKEY_LOCAL_MACHINE", "")
                rkHive = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(strHive)
            End If
            If node.FullPath.StartsWith("Computer\HKEY_USERS") Then
                strHive = strHive.Replace("Computer\HKEY_USERS\", "")
                strHive = strHive.Replace("Computer\HKEY_USERS", "")
                rkHive = Microsoft.Win32.Registry.Users.OpenSubKey(strHive)
            End If
            If node.FullPath.StartsWith("Computer\HKEY_CURRENT_CONFIG") Then
                strHive = strHive.Replace("Computer\HKEY_CURRENT_CONFIG\", "")
                strHive = strHive.Replace("Computer\HKEY_CURRENT_CONFIG", "")
                rkHive = Microsoft.Win32.Registry.CurrentConfig.OpenSubKey(strHive)
            End If
        Catch ex As Exception
        End Try

        If Not IsNothing(rkHive) Then

            Dim Children() As String = rkHive.GetValueNames

            For Each Child As String In Children
                Dim lviChild As New ListViewItem()
                lviChild.Text = Child
                ' The type column text and icon come from the value kind. The numeric cases carry
                ' the labels written here, and any other kind shows its own string form.
                Select Case rkHive.GetValueKind(Child)
                    Case Microsoft.Win32.RegistryValueKind.None
                        lviChild.SubItems.Add("None")
                        lviChild.ImageIndex = 3
                    Case Microsoft.Win32.RegistryValueKind.Unknown
                        lviChild.SubItems.Add("Unknown")
                        lviChild.ImageIndex = 3
                    Case Microsoft.Win32.RegistryValueKind.String
                        lviChild.SubItems.Add("String")
                        lviChild.ImageIndex = 4
                    Case Microsoft.Win32.RegistryValueKind.ExpandString
                        lviChild.SubItems.Add("ExpandString")
                        lviChild.ImageIndex = 4
                    Case Microsoft.Win32.RegistryValueKind.Binary
                        lviChild.SubItems.Add("Binary")
                        lviChild.ImageIndex = 3
                    Case Microsoft.Win32.RegistryValueKind.DWord
                        lviChild.SubItems.Add("DWord")
                        lviChild.ImageIndex = 3
                    Case 5
                        lviChild.SubItems.Add("DWord")
                        lviChild.ImageIndex = 3
                    Case 6
                        lviChild.SubItems.Add("Link")
                        lviChild.ImageIndex = 3
                    Case Microsoft.Win32.RegistryValueKind.MultiString
                        lviChild.SubItems.Add("MultiString")
                        lviChild.ImageIndex = 4
                    Case 8
                        lviChild.SubItems.Add("Resource List")
                        lviChild.ImageIndex = 4
                    Case 9
                        lviChild.SubItems.Add("Full Resource Descriptor")
                        lviChild.ImageIndex = 3
                    Case 10
                        lviChild.SubItems.Add("Resource Requirements List")
                        lviChild.ImageIndex = 4
                    Case Microsoft.Win32.RegistryValueKind.QWord
                        lviChild.SubItems.Add("QWord")
                        lviChild.ImageIndex = 3
                    Case Else
                        lviChild.SubItems.Add(CType(rkHive.GetValueKind(Child), String))
                        lviChild.ImageIndex = 3
                End Select
                ' The display text is chosen by the type text already added. Byte data becomes
                ' hex, MultiString lines are joined with carriage returns, and everything else
                ' goes through VB's implicit string conversion.
                If lviChild.SubItems(1).Text = "Unknown" Then
                    lviChild.SubItems.Add(BytesToHexString(rkHive.GetValue(Child)))
                ElseIf lviChild.SubItems(1).Text = "Binary" Then
                    lviChild.SubItems.Add(BytesToHexString(rkHive.GetValue(Child)))
                ElseIf lviChild.SubItems(1).Text = "MultiString" Then
                    Dim strValue() As String = rkHive.GetValue(Child)
                    lviChild.SubItems.Add(String.Join(vbCr, strValue))
                ElseIf lviChild.SubItems(1).Text = "Full Resource Descriptor" Then
                    lviChild.SubItems.Add(BytesToHexString(rkHive.GetValue(Child)))
                Else
                    lviChild.SubItems.Add(rkHive.GetValue(Child))
                End If
                lvKey.Items.Add(lviChild)
            Next


            ' Rows are sorted ascending by name after all have been added.
            lvKey.Sorting = SortOrder.Ascending
            lvKey.Sort()
            ' The key handle is released only after every GetValue call has finished.
            rkHive.Close()

        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Hex gives one or two uppercase digits, and a trailing space is added. A length of 2
    ''' therefore means one digit and gets a leading zero, so 5 becomes "05 ". For example, {10,
    ''' 255} gives "0A FF ". Empty input returns "", and the output always ends with a space.
    ''' </summary>
    Private Function BytesToHexString(ByVal Input As Byte()) As String
        Dim StringBuilder As New System.Text.StringBuilder(Input.Length * 2)
        Dim TempString As String
        For Each b As Byte In Input
            TempString = Hex(b) & " "
            If TempString.Length = 2 Then
                TempString = "0" & TempString
            End If
            StringBuilder.Append(TempString)
        Next
        Return StringBuilder.ToString
    End Function
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Dispose()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        EasyRegAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' Ctrl+A selects every row of the value list.
    ''' </summary>
    Private Sub lvKey_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvKey.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.A Then
            For Each lviItem As ListViewItem In lvKey.Items
                lviItem.Selected = True
            Next
        End If
    End Sub
    ''' <summary>
    ''' What is copied depends on focus. The tree copies the selected node's path. The list copies
    ''' the selected rows in list order. Copying is skipped when nothing is selected, so SetText,
    ''' which rejects empty text, is never given "".
    ''' </summary>
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If tvTree.Focused AndAlso Not IsNothing(tvTree.SelectedNode) Then
            Clipboard.SetText(tvTree.SelectedNode.FullPath)
        End If
        If lvKey.Focused Then
            Dim ListContents As String = ""
            If lvKey.SelectedItems.Count >= 1 Then
                For Each lviItem As ListViewItem In lvKey.Items
                    If lviItem.Selected Then
                        ListContents &= ConvertListToString(lviItem)
                    End If
                Next
                Clipboard.SetText(ListContents)
            End If
        End If
    End Sub

    ''' <summary>
    ''' A row becomes name, tab, type, tab, value, CRLF. Name and value are cut at the first NUL
    ''' character and trimmed, so "abc" followed by NUL and "junk" yields "abc". Index 2 exists
    ''' because LoadData always adds a type and a value subitem.
    ''' </summary>
    Private Function ConvertListToString(ByVal lviData As ListViewItem) As String
        Dim strName As String = lviData.Text
        Dim strType As String = lviData.SubItems(1).Text
        Dim strValue As String = lviData.SubItems(2).Text
        If strName.Contains(Chr(0)) Then
            strName = strName.Substring(0, strName.IndexOf(Chr(0))).Trim
        End If
        If strValue.Contains(Chr(0)) Then
            strValue = strValue.Substring(0, strValue.IndexOf(Chr(0))).Trim
        End If
        Return strName & vbTab & strType & vbTab & strValue & vbCrLf
    End Function

    ''' <summary>
    ''' The second Copy menu item shares the first one's focus-dependent behavior.
    ''' </summary>
    Private Sub CopyToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem1.Click
        CopyToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub CheckForUpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheckForUpdateToolStripMenuItem.Click
        EasyRegUpdate.ShowDialog()
    End Sub
End Class
