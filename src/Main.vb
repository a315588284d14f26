' Runs the main window of a snippet manager that keeps each snippet as a .cdbf text file inside a
' category folder under SnippetsFolder. RebuildSnippetList mirrors that folder as a two-level
' tree. Selecting a snippet node loads its file into the editor, and SelectedNode's parent and own
' text then rebuild the path used by save, autosave, export and delete. Settings come from three
' lines of Settings.cdbs, read while the form is constructed, and most file actions end with a
' rebuild that clears the selection and the editor. The form also fades while it is dragged, maps
' Ctrl shortcuts, and can hand focus to an instance that is already running.
Imports System.IO

Public Class Main
    Dim IsInitializing As Boolean
    Public SnippetsFolder As String = Application.StartupPath & "\Snippets\"
    Public RelativeFolder As Boolean = File.ReadAllLines(Application.StartupPath & "\Settings.cdbs")(0)
    Public AutoSave As Boolean = File.ReadAllLines(Application.StartupPath & "\Settings.cdbs")(2)
    'Part of our drag animation.
    Private Const WM_NCLBUTTONDOWN As Long = &HA1
    Private Const WM_NCLBUTTONUP As Long = &HA0
    Private Const WM_MOVING As Long = &H216
    Private Const WM_SIZE As Long = &H5
    'Path of running EXE.
    Public EXEPath As String = Application.ExecutablePath

    ''' <summary>
    ''' Shared selection state: set by TreeView1_AfterSelect, reset to Nothing by
    ''' RebuildSnippetList, and read by save, export, delete and autosave before they build a file
    ''' path.
    ''' </summary>
    Public SelectedNode As TreeNode
    ''' <summary>
    ''' True between a non-client mouse down and the matching mouse up, so DefWndProc knows the
    ''' window is being dragged or sized.
    ''' </summary>
    Private dragging As Boolean
    Public Shared Function IsAlreadyOpen(ByVal sApp As String) As Boolean
        Dim Processes() As Process
        Processes = Process.GetProcessesByName(sApp)
        ' The count includes the calling process itself, so True means at least one other process
        ' has the same name.
        If Processes.Length > 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Declare Function OpenIcon Lib "user32" (ByVal hwnd As Long) As Long
    Public Declare Function SetForegroundWindow Lib "user32" (ByVal hwnd As Long) As Long
    Public Shared Sub ActivatePrevInstance()
        Dim PrevHwnd As Long
        Dim wasIcon As Long
        ' Picks any process with this program's name whose Id differs from the current one, so the
        ' current instance never selects itself.
        Dim MyProc As Process = Array.Find(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName), Function(P) P.Id <> Process.GetCurrentProcess.Id)

        If MyProc IsNot Nothing Then PrevHwnd = MyProc.MainWindowHandle.ToInt32

        ' With no other instance, or one without a main window, the handle stays 0 and this
        ' instance carries on starting up.
        If PrevHwnd = 0 Then
        Else
            ' OpenIcon restores the other window if it is minimised before it is brought forward;
            ' End then terminates this process at once.
            wasIcon = OpenIcon(PrevHwnd)
            wasIcon = SetForegroundWindow(PrevHwnd)
            End
        End If
    End Sub
    '================================================================================
    'Overrides(From Google) - Enable the drag animation.
    Protected Overrides Sub DefWndProc(ByRef m As System.Windows.Forms.Message)
        ' Every message passes through here, so the flag is updated first and then decides the
        ' opacity for the same message.
        If (m.Msg = WM_NCLBUTTONDOWN) Then
            dragging = True
        ElseIf (m.Msg = WM_NCLBUTTONUP) Then
            dragging = False
        End If

        ' While dragging, a moving message sets opacity to 0.5 and a size message sets 0.6; when
        ' not dragging, any message puts the window back to fully opaque.
        If (dragging) Then
            If (m.Msg = WM_MOVING) Then
                If (Me.Opacity <> 0.9) Then
                    Me.Opacity = 0.5
                End If
            ElseIf (m.Msg = WM_SIZE) Then
                If (Me.Opacity <> 0.6) Then
                    Me.Opacity = 0.6
                End If
            End If
        Else
            If (Me.Opacity <> 1) Then
                Me.Opacity = 1
            End If
        End If

        MyBase.DefWndProc(m)
    End Sub
    '================================================================================
    'Language Changing codes and Shortcuts.
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ' Enabled is off during the switch, so the TextChanged check ignores any change raised
        ' meanwhile. Afterwards the editor is enabled only while a snippet is selected.
        FastColoredTextBox1.Enabled = False
        FastColoredTextBox1.Language = FastColoredTextBoxNS.Language.CSharp
        FastColoredTextBox1.Enabled = SelectedNode IsNot Nothing AndAlso SelectedNode.SelectedImageIndex = 1
    End Sub

    ''' <summary>
    ''' Unlike the C# item, this switch leaves the editor's Enabled state as it is; the other
    ''' language items below do the same.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        FastColoredTextBox1.Language = FastColoredTextBoxNS.Language.VB
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        FastColoredTextBox1.Language = FastColoredTextBoxNS.Language.HTML
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        FastColoredTextBox1.Language = FastColoredTextBoxNS.Language.XML
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        FastColoredTextBox1.Language = FastColoredTextBoxNS.Language.SQL
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        FastColoredTextBox1.Language = FastColoredTextBoxNS.Language.PHP
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        FastColoredTextBox1.Language = FastColoredTextBoxNS.Language.JS
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        FastColoredTextBox1.Language = FastColoredTextBoxNS.Language.Lua
    End Sub
    '================================================================================
    'Simple Triggers for Commands and Add'l. Shortcuts.
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' The shortcuts only fire while the New button is enabled; otherwise every key goes on to
        ' the default handling.
        If Me.NewToolStripButton.Enabled Then
            ' Ctrl+X here closes the application instead of reaching the editor as a cut.
            If keyData = (Keys.Control Or Keys.X) Then
                Application.Exit()
                ' Returning True marks the key as handled, so neither the form nor the editor sees
                ' it.
                Return True
            End If
            If keyData = (Keys.Control Or Keys.S) Then
                SaveToolStripButton_Click(Nothing, Nothing)
                Return True
            End If
            If keyData = (Keys.Control Or Keys.O) Then
                OpenToolStripButton_Click(Nothing, Nothing)
                Return True
            End If
            If keyData = (Keys.Control Or Keys.N) Then
                NewToolStripButton_Click(Nothing, Nothing)
                Return True
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    '================================================================================
    'Show the launch screen and load the snippet list.
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The launch screen is docked over the whole form and brought to the front, covering the
        ' tree and editor until that control removes itself.
        Dim LS As New launchScreenControl
        Me.Controls.Add(LS)
        LS.Dock = DockStyle.Fill
        LS.BringToFront()
        If RelativeFolder = False Then
            SnippetsFolder = System.IO.File.ReadAllLines(Application.StartupPath & "\Settings.cdbs")(1) & "\"
        Else : SnippetsFolder = Application.StartupPath & "\Snippets\"
        End If
        RebuildSnippetList()
    End Sub
    '================================================================================
    'Leads you to new snippet screen.
    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        NewSnippet()
    End Sub

    '================================================================================
    'Procedure for Snippets.
    Public Sub NewSnippet()
        Dim NS As New NewSnippet
        NS.ShowDialog()
    End Sub
    'Procedure to rebuild snippet list.
    Public Sub RebuildSnippetList()
        ' Index 0 is the folder image and index 1 the form's icon; snippet nodes are added with
        ' index 1, which is how the rest of the form tells snippets from categories.
        Dim IL As New ImageList
        IL.ColorDepth = ColorDepth.Depth32Bit
        'Allows for the 32 bit color.
        'Orginal Size from Windows 7 Icons.
        IL.ImageSize = New System.Drawing.Size(16, 16)
        'Add some images.
        IL.Images.Add("Folder", My.Resources.winvista_ico_shell32_dll_003)
        IL.Images.Add("Item", Me.Icon)
        TreeView1.ImageList = IL
        ' Clearing the tree drops every node, so the old SelectedNode is reset too and no action
        ' can use a stale path.
        TreeView1.Nodes.Clear()
        SelectedNode = Nothing
        ' A missing root is created, so the first run shows an empty tree instead of failing.
        If Not (Directory.Exists(SnippetsFolder)) Then
            Directory.CreateDirectory(SnippetsFolder)
        End If
        ' Nodes were just cleared and each category adds exactly one node, so catCount matches its
        ' index: categories A and B become nodes 0 and 1.
        Dim catCount As Integer = 0
        For Each cat As String In Directory.GetDirectories(SnippetsFolder)
            'Rebuild categories.
            TreeView1.Nodes.Add("Folder", My.Computer.FileSystem.GetName(cat))
            ' Only .cdbf files directly inside each category are listed; deeper folders and other
            ' files never appear.
            For Each fi As String In Directory.GetFiles(cat, "*.cdbf")
                Dim F As String = My.Computer.FileSystem.GetName(fi)
                Dim L As Integer = F.LastIndexOf(".")
                ' Removing from the last dot drops the extension: Loop.cdbf has its last dot at 4,
                ' giving Loop. Category nodes are added by key and text only, so they never get
                ' image index 1.
                TreeView1.Nodes(catCount).Nodes.Add("Item", F.Remove(L), 1, 1)
            Next
            catCount += 1
        Next
        ' The editor is emptied and disabled because no node is selected after a rebuild.
        FastColoredTextBox1.Enabled = False
        FastColoredTextBox1.Text = ""
    End Sub
    '================================================================================
    'Lead us to Exit option. If we want to change around exits, we can do it here.
    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        Me.Close()
    End Sub
    'Lead us to all the QUICKACCESS commands.
    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click
        NewSnippet()
    End Sub

    Private Sub CutToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripButton.Click
        FastColoredTextBox1.Cut()
    End Sub

    Private Sub CopyToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripButton.Click
        FastColoredTextBox1.Copy()
    End Sub

    Private Sub PasteToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripButton.Click
        FastColoredTextBox1.Paste()
    End Sub

    'Single File Import.
    Public Sub SingleImport()
        Dim [OF] As New OpenFileDialog
        [OF].Filter = "Coders' Digi-Book Files (*.cdbf)|*.cdbf"
        [OF].Title = "Import Snippet.."
        ' Cancelling the dialog leaves the folder and tree untouched.
        If [OF].ShowDialog() = Windows.Forms.DialogResult.OK Then
            'See if Imported folder exists.
            If Not (Directory.Exists(SnippetsFolder & "\Imported\")) Then
                Directory.CreateDirectory(SnippetsFolder & "\Imported\")
            End If
            'Copy the Selected File. It is read before the write, so a file copied onto itself keeps its text.
            File.WriteAllBytes(SnippetsFolder & "\Imported\" & My.Computer.FileSystem.GetName([OF].FileName), File.ReadAllBytes([OF].FileName))
            ' Rebuilding makes the new Imported category and file show in the tree, and also
            ' clears the current selection.
            RebuildSnippetList()
        End If
    End Sub
    '================================================================================
    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click
        SingleImport()
    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        SingleImport()
    End Sub

    'Procedure for Single Export.
    Public Sub SingleExport(ByVal Filename As String)
        ' Only snippet nodes have index 1; with a category or nothing selected the call writes no
        ' file.
        If SelectedNode IsNot Nothing AndAlso SelectedNode.SelectedImageIndex = 1 Then
            ' Bytes are copied as they are from SnippetsFolder\Category\Name.cdbf to the chosen
            ' file, replacing it if it exists.
            File.WriteAllBytes(Filename, File.ReadAllBytes(SnippetsFolder & "\" & SelectedNode.Parent.Text & "\" & SelectedNode.Text & ".cdbf"))
        End If
    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        Dim SF As New SaveFileDialog
        SF.Filter = "Coders' Digi-Book Files (*.cdbf)|*.cdbf"
        SF.Title = "Export Snippet.."
        If SF.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'Save the file.
            SingleExport(SF.FileName)
        End If
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        ' Category nodes and no selection are ignored, so Ctrl+S and autosave do nothing there.
        If SelectedNode IsNot Nothing AndAlso SelectedNode.SelectedImageIndex = 1 Then
            'Item must be chosen.
            File.WriteAllText(SnippetsFolder & "\" & SelectedNode.Parent.Text & "\" & SelectedNode.Text & ".cdbf", FastColoredTextBox1.Text)
            ' The status label shows the snippet name and the local time of the last write.
            ToolStripLabel1.Text = "Last saved " & SelectedNode.Text & " at " & DateTime.Now.ToString

        End If
    End Sub

    Private Sub FastColoredTextBox1_TextChanged(ByVal sender As Object, ByVal e As FastColoredTextBoxNS.TextChangedEventArgs) Handles FastColoredTextBox1.TextChanged
        ' Enabled is checked first so text set while the editor is disabled, such as clearing it
        ' in RebuildSnippetList, never triggers a save.
        If FastColoredTextBox1.Enabled Then
            If IsInitializing Then
            Else
                If SelectedNode IsNot Nothing Then
                    If SelectedNode.ImageIndex = 1 Then
                        If AutoSave = True Then
                            ' With AutoSave on, every edit rewrites the whole file through the
                            ' Save handler. Because TreeView1_AfterSelect enables the editor
                            ' before loading text, opening a snippet also writes its loaded text
                            ' back.
                            SaveToolStripButton_Click(Nothing, Nothing)
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        RebuildSnippetList()
    End Sub
    Private Sub HelpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripButton.Click
        Dim settingsForm As New Settings
        ' Nothing changes unless the settings dialog returns OK.
        If settingsForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'Build a label to tell them they need to restart the program. Put it in front of everything.
            Dim LBL As New Label
            LBL.Text = "Changes have been made to settings. Click this text to restart."
            LBL.AutoSize = False
            LBL.Font = New Font("Arial", 12)
            LBL.Dock = DockStyle.Fill
            AddHandler LBL.Click, AddressOf ClickTheLabel
            Me.Controls.Add(LBL)
            LBL.BringToFront()

            'Disable apps. Less chaning caveats later.
            ToolStrip1.Enabled = False
            ' Only the top-level menu items are disabled, which also keeps their submenus out of
            ' reach.
            For Each Menu As MenuItem In MainMenu1.MenuItems
                Menu.Enabled = False
            Next

        End If
    End Sub

    Public Sub ClickTheLabel(ByVal sender As Object, ByVal e As EventArgs)
        ' Starts a new instance and closes this one, so Settings.cdbs is read again.
        Application.Restart()
    End Sub

    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        Dim FBD As New FolderBrowserDialog
        FBD.ShowNewFolderButton = False
        FBD.Description = "Please select a folder to retrieve the snippets from."
        ' Cancelling skips the copy, but the rebuild below still runs and clears the current
        ' selection.
        If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Not (Directory.Exists(SnippetsFolder & "\Imported\")) Then
                Directory.CreateDirectory(SnippetsFolder & "\Imported\")
            End If
            For Each FI As String In System.IO.Directory.GetFiles(FBD.SelectedPath, "*.cdbf")
                ' Only .cdbf files at the top of the chosen folder are copied. A name that already
                ' exists in Imported is replaced.
                File.WriteAllBytes(SnippetsFolder & "\Imported\" & My.Computer.FileSystem.GetName(FI), File.ReadAllBytes(FI))
            Next
        End If
        RebuildSnippetList()
    End Sub

    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        Dim FBD As New FolderBrowserDialog
        FBD.ShowNewFolderButton = False
        FBD.Description = "Please select a folder to copy the snippets to."

        If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Every category is flattened into one target folder. Two snippets with the same file
            ' name in different categories collide, and the later copy replaces the earlier one.
            For Each FI As String In Directory.GetFiles(SnippetsFolder, "*.cdbf", System.IO.SearchOption.AllDirectories)
                ' Path.Combine joins the chosen folder and the bare file name, so category names
                ' are lost in the target.
                File.WriteAllBytes(Path.Combine(FBD.SelectedPath, My.Computer.FileSystem.GetName(FI)), File.ReadAllBytes(FI))
            Next

        End If
    End Sub
    Private Sub MenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem23.Click
        Dim CE As New codingEnvironment
        CE.Show()
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect

        ' The node is stored before the check so save, export and delete act on it even when it is
        ' a category.
        SelectedNode = e.Node
        If SelectedNode.SelectedImageIndex = 1 Then
            FastColoredTextBox1.Enabled = True
            ' The file path comes from the parent node's text and the node's own text, so both
            ' must still match names on disk.
            FastColoredTextBox1.Text = System.IO.File.ReadAllText(SnippetsFolder & "\" & SelectedNode.Parent.Text & "\" & SelectedNode.Text & ".cdbf")
        Else
            ' Choosing a category empties the editor and disables it, so no edit can be saved to a
            ' category path.
            FastColoredTextBox1.Enabled = False
            FastColoredTextBox1.Text = ""
        End If
    End Sub

    Private Sub FastColoredTextBox1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles FastColoredTextBox1.Load

    End Sub

    Private Sub NewItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewItemToolStripMenuItem.Click
        NewToolStripButton_Click(sender, e)
    End Sub
    Private Sub NewCategoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewCategoryToolStripMenuItem.Click
        'Lets get down to business!
        Dim NCName As String = InputBox("What is this category called?")
        If NCName Is "" Then
            'Do Nothing.
        Else
            ' CreateDirectory does nothing if the folder exists, so a repeated name adds no new
            ' category.
            Directory.CreateDirectory(SnippetsFolder & "\" & NCName)
            RebuildSnippetList()
        End If
    End Sub

    Private Sub ImportSingleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportSingleToolStripMenuItem.Click
        OpenToolStripButton_Click(sender, e)
    End Sub
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        SaveToolStripButton_Click(sender, e)
    End Sub
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        If SelectedNode Is Nothing Then Exit Sub
        ' A snippet node deletes a single file; any other node is treated as a category.
        If SelectedNode.SelectedImageIndex = 1 Then
            Dim areYouSure As MsgBoxResult = MsgBox("Are you sure you wish to delete this snippet?", MsgBoxStyle.YesNo)
            If areYouSure = MsgBoxResult.Yes Then
                IO.File.Delete(SnippetsFolder & "\" & SelectedNode.Parent.Text & "\" & SelectedNode.Text & ".cdbf")
            End If
        Else : Dim areYouSure As MsgBoxResult = MsgBox("Are you sure you wish to delete this category?", MsgBoxStyle.YesNo)
            If areYouSure = MsgBoxResult.Yes Then
                ' The recursive flag removes the category folder with every snippet inside it.
                IO.Directory.Delete(SnippetsFolder & "\" & SelectedNode.Text, True)
            End If
        End If
        ' Rebuilds even when the user answered No, which still clears the selection and the
        ' editor.
        RebuildSnippetList()
    End Sub

    Private Sub MenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem22.Click

    End Sub
End Class
