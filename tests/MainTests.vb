'What the main window and its dialogs do, through the real forms.
Public Class MainTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own empty temporary
    ''' snippets folder.
    ''' </summary>
    Dim Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    'Main reads Settings.cdbs beside the program: under the test runner, the runner's folder.
    Dim SettingsFile As String = Path.Combine(Application.StartupPath, "Settings.cdbs")

    'Opens the main form's default instance on a snippets folder with one category, Tools, holding Hello.
    Function OpenMain(Optional ByVal AutoSave As Boolean = False) As Main
        Directory.CreateDirectory(Path.Combine(Folder, "Tools"))
        File.WriteAllText(Path.Combine(Folder, "Tools", "Hello.cdbf"), "Print hello")
        ' A first line of "False" makes Main use the folder on line two; the AutoSave Boolean is
        ' written as "True" or "False".
        File.WriteAllLines(SettingsFile, New String() {"False", Folder, AutoSave})
        ' Main is opened only after the files exist, because the tree is read from the folder.
        Dim M As Main = Coders_Digi_Book.My.MyProject.Forms.Main
        M.Show()
        Return M
    End Function

    ''' <summary>
    ''' Single throws on no match or on several, so a lookup also checks that the text appears
    ''' exactly once.
    ''' </summary>
    Function Node(ByVal M As Main, ByVal Category As String, Optional ByVal Snippet As String = Nothing) As TreeNode
        Dim Cat As TreeNode = M.TreeView1.Nodes.Cast(Of TreeNode).Single(Function(N) N.Text = Category)
        If Snippet Is Nothing Then Return Cat
        Return Cat.Nodes.Cast(Of TreeNode).Single(Function(N) N.Text = Snippet)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Setting the default instance to Nothing disposes the form, so the next test's OpenMain
        ' gets a new Main.
        Coders_Digi_Book.My.MyProject.Forms.Main = Nothing
        If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
    End Sub

    <Fact>
    Public Sub TreeListsCategoryFoldersAndTheirCdbfFiles()
        ' A nested folder, a non-cdbf file and an empty category check what the tree leaves out
        ' and keeps.
        Directory.CreateDirectory(Path.Combine(Folder, "Tools", "Deeper"))
        Directory.CreateDirectory(Path.Combine(Folder, "Empty"))
        File.WriteAllText(Path.Combine(Folder, "Tools", "Sort.List.cdbf"), "")
        File.WriteAllText(Path.Combine(Folder, "Tools", "notes.txt"), "")
        Dim M As Main = OpenMain()
        ' The count is 2 for Tools and Empty; Deeper is not a top-level category.
        Assert.Equal(2, M.TreeView1.Nodes.Count)
        Assert.Empty(Node(M, "Empty").Nodes)
        ' "Sort.List.cdbf" shows as "Sort.List", with only the last extension removed. Sorting the
        ' names makes the check independent of tree order.
        Assert.Equal({"Hello", "Sort.List"}, Node(M, "Tools").Nodes.Cast(Of TreeNode).Select(Function(N) N.Text).OrderBy(Function(T) T))
        ' Snippet nodes are expected to use selected image 1.
        Assert.Equal(1, Node(M, "Tools", "Hello").SelectedImageIndex)
    End Sub

    <Fact>
    Public Sub SelectingASnippetLoadsItAndACategoryClearsTheEditor()
        Dim M As Main = OpenMain()
        ' Setting SelectedNode raises the tree's selection events as a click would, so the snippet
        ' loads.
        M.TreeView1.SelectedNode = Node(M, "Tools", "Hello")
        Assert.True(M.FastColoredTextBox1.Enabled)
        Assert.Equal("Print hello", M.FastColoredTextBox1.Text)
        M.TreeView1.SelectedNode = Node(M, "Tools")
        Assert.False(M.FastColoredTextBox1.Enabled)
        Assert.Equal("", M.FastColoredTextBox1.Text)
    End Sub

    <Fact>
    Public Sub SaveWritesTheEditorTextAndTellsWhen()
        Dim M As Main = OpenMain()
        M.TreeView1.SelectedNode = Node(M, "Tools", "Hello")
        ' Without AutoSave the change stays in the editor until Save, which the next assertion
        ' shows.
        M.FastColoredTextBox1.Text = "Print bye"
        Assert.Equal("Print hello", File.ReadAllText(Path.Combine(Folder, "Tools", "Hello.cdbf")))
        M.SaveToolStripButton.PerformClick()
        Assert.Equal("Print bye", File.ReadAllText(Path.Combine(Folder, "Tools", "Hello.cdbf")))
        ' The label names the snippet and is followed by a time, so only its start is compared.
        Assert.StartsWith("Last saved Hello at ", M.ToolStripLabel1.Text)
        'After a rebuild no snippet is selected, so saving writes nothing.
        M.MenuItem20.PerformClick()
        ' The file still holds "Print bye" afterwards, so this save wrote nothing.
        M.SaveToolStripButton.PerformClick()
        Assert.Equal("Print bye", File.ReadAllText(Path.Combine(Folder, "Tools", "Hello.cdbf")))
    End Sub

    ''' <summary>
    ''' Runs twice: with AutoSave the typed text reaches the file at once, and without it the file
    ''' keeps "Print hello".
    ''' </summary>
    <Theory>
    <InlineData(True, "Print typed")>
    <InlineData(False, "Print hello")>
    Public Sub AnEditIsSavedOnlyWithAutoSave(ByVal AutoSave As Boolean, ByVal Expected As String)
        Dim M As Main = OpenMain(AutoSave)
        M.TreeView1.SelectedNode = Node(M, "Tools", "Hello")
        M.FastColoredTextBox1.Text = "Print typed"
        Assert.Equal(Expected, File.ReadAllText(Path.Combine(Folder, "Tools", "Hello.cdbf")))
    End Sub

    <Fact>
    Public Sub SingleExportCopiesOnlyASelectedSnippet()
        Dim M As Main = OpenMain()
        M.TreeView1.SelectedNode = Node(M, "Tools")
        ' With a category selected, nothing is written and no file is created.
        M.SingleExport(Path.Combine(Folder, "Category.cdbf"))
        Assert.False(File.Exists(Path.Combine(Folder, "Category.cdbf")))
        M.TreeView1.SelectedNode = Node(M, "Tools", "Hello")
        ' The existing "Old" content shows that the export replaces a file rather than appending
        ' to it.
        File.WriteAllText(Path.Combine(Folder, "Out.cdbf"), "Old")
        M.SingleExport(Path.Combine(Folder, "Out.cdbf"))
        Assert.Equal("Print hello", File.ReadAllText(Path.Combine(Folder, "Out.cdbf")))
    End Sub

    <Fact>
    Public Sub LanguageMenuSetsTheEditorLanguage()
        Dim M As Main = OpenMain()
        Dim Expected() As FastColoredTextBoxNS.Language = {FastColoredTextBoxNS.Language.CSharp, FastColoredTextBoxNS.Language.VB,
            FastColoredTextBoxNS.Language.HTML, FastColoredTextBoxNS.Language.XML, FastColoredTextBoxNS.Language.SQL,
            FastColoredTextBoxNS.Language.PHP, FastColoredTextBoxNS.Language.JS, FastColoredTextBoxNS.Language.Lua}
        For I As Integer = 0 To Expected.Length - 1
            M.MenuItem2.MenuItems(I).PerformClick()
            Assert.Equal(Expected(I), M.FastColoredTextBox1.Language)
        Next
    End Sub

    <Fact>
    Public Sub LaunchScreenRemovesItself()
        Dim M As Main = OpenMain()
        Assert.Single(M.Controls.OfType(Of launchScreenControl))
        ' The WinForms timer ticks only while messages are pumped, so DoEvents runs it; after ten
        ' seconds the loop stops and the assertion fails.
        Dim Until As DateTime = DateTime.Now.AddSeconds(10)
        While M.Controls.OfType(Of launchScreenControl).Any() AndAlso DateTime.Now < Until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.Empty(M.Controls.OfType(Of launchScreenControl))
    End Sub

    <Fact>
    Public Sub NewSnippetAddsAnEmptySnippetToTheTree()
        Dim M As Main = OpenMain()
        ' NewSnippet's Load lists categories from the Main default instance, which is the form
        ' OpenMain showed.
        Dim NS As New NewSnippet
        NS.Show()
        ' The list is filled only when Show runs Load, so the category can be selected only after
        ' Show.
        NS.ListBox1.SelectedItem = "Tools"
        NS.TextBox1.Text = "World"
        NS.OK_Button.PerformClick()
        Assert.Equal("", File.ReadAllText(Path.Combine(Folder, "Tools", "World.cdbf")))
        ' The new snippet shows up in Main's tree without reopening the form.
        Assert.Equal(1, Node(M, "Tools", "World").SelectedImageIndex)
    End Sub

    <Fact>
    Public Sub NewSnippetWithoutANameCreatesNothing()
        OpenMain()
        Dim NS As New NewSnippet
        NS.Show()
        NS.ListBox1.SelectedItem = "Tools"
        NS.OK_Button.PerformClick()
        ' Only Hello.cdbf is in the folder, so clicking OK without a name created no file.
        Assert.Single(Directory.GetFiles(Path.Combine(Folder, "Tools")))
    End Sub

    <Fact>
    Public Sub SettingsShowsAndWritesTheThreeLines()
        File.WriteAllLines(SettingsFile, New String() {"True", "", "False"})
        Dim S As New Settings
        S.Show()
        Assert.True(S.CheckBox1.Checked)
        Assert.False(S.CheckBox2.Checked)
        S.CheckBox1.Checked = False
        S.TextBox1.Text = Folder
        S.CheckBox2.Checked = True
        S.OK_Button.PerformClick()
        Assert.Equal(DialogResult.OK, S.DialogResult)
        ' The Booleans come back as "True" and "False", the same text Load reads.
        Assert.Equal({"False", Folder, "True"}, File.ReadAllLines(SettingsFile))
    End Sub

    <Fact>
    Public Sub SettingsRefusesAnEmptyFolderBox()
        File.WriteAllLines(SettingsFile, New String() {"True", "", "False"})
        Dim S As New Settings
        S.Show()
        S.CheckBox1.Checked = False
        S.OK_Button.PerformClick()
        ' The dialog stays open, shows a message and leaves the file as it was.
        Assert.True(S.Visible)
        Assert.NotEqual("", S.Label2.Text)
        Assert.Equal({"True", "", "False"}, File.ReadAllLines(SettingsFile))
        ' OK left the dialog open, so the test closes it.
        S.Close()
    End Sub

    <Fact>
    Public Sub ErrorReportCoversTheWindowAlsoWithAnAssemblyThatHasNoFile()
        Dim M As Main = OpenMain()
        ' A dynamic assembly lives only in memory, so the handler runs while the process holds an
        ' assembly with no file behind it.
        Reflection.Emit.AssemblyBuilder.DefineDynamicAssembly(New Reflection.AssemblyName("InMemory"), Reflection.Emit.AssemblyBuilderAccess.Run)
        Dim App As Object = Coders_Digi_Book.My.MyProject.Application
        ' The handler is private, so the test calls it by reflection with no sender and an
        ' exception whose message is "Boom".
        App.GetType().GetMethod("MyApplication_UnhandledException", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(App,
            {Nothing, New Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs(True, New Exception("Boom"))})
        ' The test expects exactly one report panel on Main, with the message in its text box.
        Assert.Contains("Boom", M.Controls.OfType(Of ErrorHandles).Single().TextBox1.Text)
    End Sub

    <Fact>
    Public Sub CodeEnvironmentOpensAVisualBasicEditor()
        Dim M As Main = OpenMain()
        M.MenuItem23.PerformClick()
        ' The menu item opens the editor as a separate form, so the test finds it among the open
        ' forms.
        Dim CE As codingEnvironment = Application.OpenForms.OfType(Of codingEnvironment).Single()
        Assert.True(CE.FastColoredTextBox1.Enabled)
        Assert.Equal(FastColoredTextBoxNS.Language.VB, CE.FastColoredTextBox1.Language)
        CE.Close()
    End Sub
End Class
