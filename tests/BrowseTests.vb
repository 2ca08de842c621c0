<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Browsing the tree and the source list, and going up and into folders.</summary>
Public Class BrowseTests
    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test runs the English start-up again and
    ''' gets a fresh folder from NewFolder. The main window is still the one instance My.Forms
    ''' keeps.
    ''' </summary>
    Private ReadOnly main As Main = StartTests.ShownMain()
    Private ReadOnly dir As String = Dialogs.NewFolder()

    Private Function Node(folder As String) As TreeNode
        ' Name holds the full path and Text only the last part, so the tests find nodes by path
        ' with Nodes.Find.
        Dim tn As New TreeNode(Path.GetFileName(folder)) With {.Name = folder}
        main.tv.Nodes.Add(tn)
        Return tn
    End Function

    <Fact>
    Public Sub LoadSourceListsFilesAndSubfolders()
        SelfServices.LoadSource(dir)

        Dim items = main.tlvSource.Items
        Assert.Equal({"a.txt", "b.log", "sub"}, items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
        ' NewFolder writes a.txt as 2000 bytes, so its size column must match
        ' IntelligentSize(2000) rather than a fixed string.
        Assert.Equal(SelfServices.IntelligentSize(2000), items(0).SubItems(1).Text)
        Assert.Equal("TXT File", items(0).SubItems(2).Text)
        Assert.Equal(Path.Combine(dir, "a.txt"), items(0).Tag)
        Assert.Equal("File folder", items(2).SubItems(2).Text)
        Assert.Equal(Path.Combine(dir, "sub"), items(2).Tag)
        Assert.Equal(dir, main.lCurrentPath.Tag)
        Assert.Equal("Current path: " & dir, main.lCurrentPath.Text)
    End Sub

    <Fact>
    Public Sub SelectingAFolderAddsItsSubfoldersAndListsIt()
        Dim tn As TreeNode = Node(dir)

        main.tv.SelectedNode = tn

        ' The folder's only subfolder is sub, so the node gains one child named by its full path,
        ' and the source list shows a.txt, b.log and sub.
        Assert.Equal({Path.Combine(dir, "sub")}, tn.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Name))
        Assert.Equal(3, main.tlvSource.Items.Count)
    End Sub

    <Fact>
    Public Sub SelectingAFolderThatHasGoneRemovesItsNode()
        Dim gone As String = Path.Combine(dir, "gone")
        Dim tn As TreeNode = Node(gone)

        ' The folder named gone is never created, so selecting its node shows one message,
        ' answered with OK: the no_removed text, a line break, then the path.
        Dim shown = Dialogs.Answer(Sub() main.tv.SelectedNode = tn, "OK")

        Assert.Equal({SelfServices.GetLangText("no_removed") & vbCrLf & gone}, shown)
        Assert.Empty(main.tv.Nodes.Find(gone, False))
    End Sub

    <Fact>
    Public Sub UpOpensTheParentFolder()
        SelfServices.LoadSource(Path.Combine(dir, "sub"))

        StartTests.Command(main.bUp)

        Assert.Equal(dir, main.lCurrentPath.Tag)
    End Sub

    <Fact>
    Public Sub DoubleClickOpensAFolderAndRunsAFile()
        SelfServices.LoadSource(dir)
        ' In name order index 2 is sub, and double-clicking it loads sub. Index 0 is then sub's
        ' only file, c.txt, and double-clicking it runs that file through explorer, which logs the
        ' one path Opened waits for.
        main.tlvSource.Items(2).Selected = True
        StartTests.Handle(main, "tlvSource_DoubleClick", main.tlvSource, EventArgs.Empty)
        Assert.Equal(Path.Combine(dir, "sub"), main.lCurrentPath.Tag)

        main.tlvSource.Items(0).Selected = True
        Dim opened = Dialogs.Opened(Sub() StartTests.Handle(main, "tlvSource_DoubleClick", main.tlvSource, EventArgs.Empty), 1)
        Assert.Equal({Path.Combine(dir, "sub", "c.txt")}, opened)
    End Sub
End Class
