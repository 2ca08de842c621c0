''' <summary>Choosing targets, copying paths, running, the target list, sorting and the renamer.</summary>
Public Class TargetTests
    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets a fresh folder and an English
    ''' start-up on the shared main window.
    ''' </summary>
    Private ReadOnly main As Main = StartTests.ShownMain()
    Private ReadOnly dir As String = Dialogs.NewFolder()

    Public Sub New()
        ' This clears targets left by earlier tests, then lists the new folder's three items as
        ' the source.
        StartTests.Command(main.bClear)
        SelfServices.LoadSource(dir)
    End Sub

    Private Function Targets() As String()
        Return main.tlvTarget.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    Private Function Source(name As String) As ListViewItem
        Return main.tlvSource.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = name)
    End Function

    <Fact>
    Public Sub CheckingAddsToTheTargetListAndUncheckingRemoves()
        ' Checking a source item adds its full path to the target list in the order of checking,
        ' and unchecking removes it.
        Source("a.txt").Checked = True
        Source("sub").Checked = True
        Assert.Equal({Path.Combine(dir, "a.txt"), Path.Combine(dir, "sub")}, Targets())

        Source("a.txt").Checked = False
        Assert.Equal({Path.Combine(dir, "sub")}, Targets())
    End Sub

    <Fact>
    Public Sub CheckAllInvertAndFind()
        ' bAll checks all three source items, and bInvert then unchecks them all, which empties
        ' the targets.
        StartTests.Command(main.bAll)
        Assert.Equal(3, Targets().Length)

        StartTests.Command(main.bInvert)
        Assert.Empty(Targets())

        ' The find ignores case, so .TXT checks only a.txt; b.log and sub don't contain it.
        Dialogs.Answer(Sub() StartTests.Command(main.bFind), "=.TXT")
        Assert.Equal({Path.Combine(dir, "a.txt")}, Targets())
    End Sub

    <Fact>
    Public Sub CopyFullPathPutsTheSelectedPathsOnTheClipboard()
        Source("a.txt").Selected = True
        Source("sub").Selected = True

        ' The clipboard gets both selected paths, each followed by CRLF, and copied_path is shown.
        Dim shown = Dialogs.Answer(Sub() StartTests.Command(main.bPath), "OK")

        Assert.Equal({SelfServices.GetLangText("copied_path")}, shown)
        Assert.Equal(Path.Combine(dir, "a.txt") & vbCrLf & Path.Combine(dir, "sub") & vbCrLf, Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub SourceCommandsRefuseAnEmptyListOrNoSelection()
        ' Nothing is selected in the freshly loaded list, so bPath shows sel_item. Once the list
        ' is cleared, bRun shows no_data instead.
        Assert.Equal({SelfServices.GetLangText("sel_item")}, Dialogs.Answer(Sub() StartTests.Command(main.bPath), "OK"))

        main.tlvSource.Items.Clear()
        Assert.Equal({SelfServices.GetLangText("no_data")}, Dialogs.Answer(Sub() StartTests.Command(main.bRun), "OK"))
    End Sub

    <Fact>
    Public Sub RunOpensTheSelectedItemsAndPropertiesShowsThem()
        Source("a.txt").Selected = True
        Source("sub").Selected = True

        ' Run opens one path per selected item, so Opened waits for two logged paths. They are
        ' sorted so the order of logging doesn't matter.
        Dim opened = Dialogs.Opened(Sub() StartTests.Command(main.bRun), 2)
        Assert.Equal({Path.Combine(dir, "a.txt"), Path.Combine(dir, "sub")}, opened.OrderBy(Function(p) p))

        ' Properties shows one message per selected item, each answered with OK; the first message
        ' is a.txt's.
        Dim shown = Dialogs.Answer(Sub() StartTests.Command(main.bPro), "OK", "OK")
        Assert.Equal(2, shown.Count)
        Assert.Contains("Path: " & Path.Combine(dir, "a.txt"), shown(0))
        Assert.Contains("Size: 2,000 bytes", shown(0))
    End Sub

    <Fact>
    Public Sub AddRemoveAndClearTheTargetList()
        Dim file As String = Path.Combine(dir, "a.txt")
        ' AddResource types each path into the add prompt, and the targets keep the order in which
        ' they were added.
        StartTests.AddResource(file)
        StartTests.AddResource(Path.Combine(dir, "sub"))
        Assert.Equal({file, Path.Combine(dir, "sub")}, Targets())

        ' With item 1 deselected, only a.txt is left selected, so bRemove removes just that entry.
        main.tlvTarget.Items(1).Selected = False
        StartTests.Command(main.bRemove)
        Assert.Equal({Path.Combine(dir, "sub")}, Targets())

        StartTests.Command(main.bClear)
        Assert.Empty(Targets())
    End Sub

    <Fact>
    Public Sub AddRefusesEmptyMissingDriveRootAndDuplicate()
        Dim prompt As String = SelfServices.GetLangText("manual_add")
        StartTests.AddResource(dir)
        ' A blank entry closes the prompt with no message and adds nothing. Only one text is read,
        ' so the OK answer is never used.
        Assert.Equal({prompt}, Dialogs.Answer(Sub() StartTests.Command(main.bAdd), "= ", "OK"))
        ' A missing path shows res_no_exist1, the folder's drive root shows add_drive, and neither
        ' one is added.
        Assert.Equal({prompt, SelfServices.GetLangText("res_no_exist1")}, Dialogs.Answer(Sub() StartTests.Command(main.bAdd), "=" & Path.Combine(dir, "none"), "OK"))
        Assert.Equal({prompt, SelfServices.GetLangText("add_drive")}, Dialogs.Answer(Sub() StartTests.Command(main.bAdd), "=" & Path.GetPathRoot(dir), "OK"))
        ' Adding the same folder again shows no message and leaves a single entry.
        StartTests.AddResource(dir)

        Assert.Equal({dir}, Targets())
    End Sub

    <Fact>
    Public Sub ColumnClickSortsWithAnArrowThatTogglesAndSurvivesALanguageSwitch()
        ' The header is first set to the plain name text, so the arrow the click adds is checked
        ' against a known label.
        main.tlvSource.Columns(0).Text = SelfServices.GetLangText("name")
        main.tlvSource.Sorting = SortOrder.Ascending
        ' With Sorting already Ascending, the first click sorts descending and marks ▼. The second
        ' click goes back to ascending with ▲.
        StartTests.Handle(main, "tlv_ColumnClick", main.tlvSource, New ColumnClickEventArgs(0))
        Assert.Equal({"sub", "b.log", "a.txt"}, main.tlvSource.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
        Assert.Equal("Name ▼", main.chSName.Text)

        StartTests.Handle(main, "tlv_ColumnClick", main.tlvSource, New ColumnClickEventArgs(0))
        Assert.Equal({"a.txt", "b.log", "sub"}, main.tlvSource.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
        Assert.Equal("Name ▲", main.chSName.Text)

        ' Reloading the language texts keeps the arrow on the sorted column.
        main.LoadLangText()
        Assert.Equal("Name ▲", main.chSName.Text)
    End Sub

    <Fact>
    Public Sub RenameOpensTheRenamerWithTheTargetsLongestPathFirst()
        Dim sub1 As String = Path.Combine(dir, "sub")
        StartTests.AddResource(sub1)
        StartTests.AddResource(Path.Combine(sub1, "c.txt"))
        StartTests.AddResource(Path.Combine(dir, "a.txt"))
        StartTests.AddResource(Path.Combine(dir, "b.log"))

        ' Paths of equal length keep their order under a culture whose "." groups thousands.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Dialogs.Answer(Sub() StartTests.Command(main.bRename), "Cancel")
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try

        ' The renamer's Text holds each item's name and its Tag the full path. The items are
        ' ordered by path length, longest first, so sub\c.txt leads and sub, the shortest, is
        ' last.
        Assert.Equal({"c.txt", "b.log", "a.txt", "sub"}, My.Forms.Renamer.tlvPreview.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
        Assert.Equal({Path.Combine(sub1, "c.txt"), Path.Combine(dir, "b.log"), Path.Combine(dir, "a.txt"), sub1}, My.Forms.Renamer.tlvPreview.Items.Cast(Of ListViewItem)().Select(Function(i) CStr(i.Tag)))
    End Sub

    <Fact>
    Public Sub RenameRefusesAnEmptyTargetList()
        ' With no targets, bRename shows only no_check.
        Assert.Equal({SelfServices.GetLangText("no_check")}, Dialogs.Answer(Sub() StartTests.Command(main.bRename), "OK"))
    End Sub
End Class
