''' <summary>The renamer's preview, templates and renaming on disk.</summary>
Public Class RenamerTests
    ''' <summary>
    ''' Each test gets its own folder and its own constructor run, so renames on disk never reach
    ''' another test's files.
    ''' </summary>
    Private ReadOnly dir As String = Dialogs.NewFolder()
    Private ReadOnly renamer As Renamer

    ''' <summary>Opens the renamer from the main window with a.txt, b.log, sub and sub\c.txt as targets.</summary>
    Public Sub New()
        Dim main As Main = StartTests.ShownMain()
        ' InitSettings, which the start-up runs when no templates exist, is called here so each
        ' test starts from the first-run templates whatever an earlier test added or removed.
        SelfServices.InitSettings()
        ' This drops targets that earlier tests left on the shared main form before the four
        ' targets are added.
        StartTests.Command(main.bClear)
        For Each item In {"a.txt", "b.log", "sub", Path.Combine("sub", "c.txt")}
            StartTests.AddResource(Path.Combine(dir, item))
        Next
        ' The modal that bRename opens is closed with Cancel so the call returns. The renamer's
        ' controls are read afterward from My.Forms.Renamer.
        Dialogs.Answer(Sub() StartTests.Command(main.bRename), "Cancel")
        renamer = My.Forms.Renamer
        renamer.cbTemplates.SelectedIndex = 0
    End Sub

    Private Function Preview() As String()
        ' SubItems(1) is the previewed new name; the item's Text keeps the current name.
        Return renamer.tlvPreview.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).ToArray()
    End Function

    Private Function Click(button As Button, ParamArray answers() As String) As List(Of String)
        Return Dialogs.Answer(Sub() StartTests.Handle(renamer, "Buttons_Click", button, EventArgs.Empty), answers)
    End Function

    <Fact>
    Public Sub PreviewFollowsPatternStartAndCase()
        renamer.tbPattern.Text = "*_##"
        ' The targets are ordered longest path first, so sub\c.txt gets 01 and sub gets 04. *
        ' keeps each name without its extension, ## pads the serial to two digits, and the old
        ' extension follows: a.txt becomes a_03.txt.
        Assert.Equal({"c_01.txt", "b_02.log", "a_03.txt", "sub_04"}, Preview())

        renamer.nudStart.Value = 9
        ' Start 9 makes the serials 09 to 12, still two digits wide. Case 7 upper-cases both the
        ' name and the extension, as EachCaseRuleChangesItsPart also checks.
        renamer.cbCase.SelectedIndex = 7
        Assert.Equal({"C_09.TXT", "B_10.LOG", "A_11.TXT", "SUB_12"}, Preview())

        renamer.tbPattern.Text = "File ###.dat"
        ' An extension in the pattern replaces every original one, even on the folder sub, and ###
        ' pads the serial to three digits: 9 becomes 009.
        Assert.Equal({"FILE 009.DAT", "FILE 010.DAT", "FILE 011.DAT", "FILE 012.DAT"}, Preview())
    End Sub

    <Fact>
    Public Sub SerialNumbersTakeTheWidthOfTheirRun()
        Dim list As New TSSFL.UIControl.TListView()
        ' A single unattached item whose empty second subitem RenamePreview fills with the new
        ' name.
        list.Items.Add("x.txt").SubItems.Add("")

        For Each w In {1, 2, 5, 9}
            ' For w = 5 the pattern is #####, so serial 7 becomes 00007.txt. The width of the #
            ' run sets the padding, not the number of digits in the serial.
            SelfServices.RenamePreview("#" & New String("#"c, w - 1), 7, "NO", list)
            Assert.Equal(New String("0"c, w - 1) & "7.txt", list.Items(0).SubItems(1).Text)
        Next
        ' A single # leaves 1 unpadded, and .md in the pattern replaces .txt.
        SelfServices.RenamePreview("*-#.md", 1, "NO", list)
        Assert.Equal("x-1.md", list.Items(0).SubItems(1).Text)

        ' The original name keeps its inner dots, its "#" and its extension.
        For Each name In {"my.notes.txt", "a#b.txt"}
            list.Items(0).Text = name
            SelfServices.RenamePreview("*_#", 1, "NO", list)
            ' GetFileNameWithoutExtension cuts only after the last dot. So my.notes.txt gives
            ' my.notes_1.txt and a#b.txt gives a#b_1.txt; a # inside the original name is not read
            ' as a serial.
            Assert.Equal(Path.GetFileNameWithoutExtension(name) & "_1.txt", list.Items(0).SubItems(1).Text)
        Next
    End Sub

    <Fact>
    Public Sub EachCaseRuleChangesItsPart()
        Dim list As New TSSFL.UIControl.TListView()
        list.Items.Add("My File.TxT").SubItems.Add("")
        ' For "My File.TxT", by index: 0 leaves the name as it is; 1 capitalises only the first
        ' letter of the whole name; 2 lowers the name and keeps the extension; 3 lowers only the
        ' extension; 4 lowers everything; 5 raises the name; 6 raises the extension; 7 raises
        ' everything.
        Dim expected = {"My File.TxT", "My file.txt", "my file.TxT", "My File.txt", "my file.txt", "MY FILE.TxT", "My File.TXT", "MY FILE.TXT"}

        For i As Integer = 0 To 7
            SelfServices.RenamePreview("*", 1, SelfServices.GetCaseCodeByIndex(i), list)
            Assert.Equal(expected(i), list.Items(0).SubItems(1).Text)
        Next
    End Sub

    <Fact>
    Public Sub PatternCheckRemovesForbiddenCharactersATenthSerialDigitAndALeadingDot()
        ' Setting the text once shows one invalid_char message, and every forbidden character is
        ' dropped, leaving only the letters abcdefg.
        Assert.Equal({SelfServices.GetLangText("invalid_char")}, Dialogs.Answer(Sub() renamer.tbPattern.Text = "a<b>:c?""d|e/f\g", "OK"))
        Assert.Equal("abcdefg", renamer.tbPattern.Text)

        ' A run of ten # is one digit over the limit, so after the sn_len message the tenth # is
        ' removed.
        Assert.Equal({SelfServices.GetLangText("sn_len")}, Dialogs.Answer(Sub() renamer.tbPattern.Text = "*##########", "OK"))
        Assert.Equal("*#########", renamer.tbPattern.Text)

        ' A pattern that starts with a dot would be only an extension, so after the only_extension
        ' message the dot is removed.
        Assert.Equal({SelfServices.GetLangText("only_extension")}, Dialogs.Answer(Sub() renamer.tbPattern.Text = ".txt", "OK"))
        Assert.Equal("txt", renamer.tbPattern.Text)
    End Sub

    <Fact>
    Public Sub TemplatesAreChosenAddedRenamedRemovedAndReset()
        ' Index 1 is the second preset, Add SN, and choosing it loads its pattern *_## into the
        ' box.
        renamer.cbTemplates.SelectedIndex = 1
        Assert.Equal("*_##", renamer.tbPattern.Text)

        ' "=Mine" types the name into the add prompt and clicks OK.
        Click(renamer.bAdd, "=Mine")
        renamer.tbPattern.Text = "Mine_#"
        Click(renamer.bRename, "=Ours")
        My.Settings.Reload()
        ' Reload reads the saved settings back, which shows that the add and the rename were
        ' saved. temps keeps each template as name:pattern:start:case between | signs, and Ours
        ' holds Mine_#, the pattern that was in the box at the rename.
        Assert.Equal("|New name:NewName_##:1:NO|Add SN:*_##:1:NO|Ours:Mine_#:1:NO|", My.Settings.temps)
        Assert.Equal("Ours", renamer.cbTemplates.Text)

        ' Yes confirms the removal of the selected template, Ours, which leaves the two presets.
        Click(renamer.bRemove, "Yes")
        Assert.Equal({"New name", "Add SN"}, renamer.cbTemplates.Items.Cast(Of String)())
        Assert.Equal("|New name:NewName_##:1:NO|Add SN:*_##:1:NO|", My.Settings.temps)

        renamer.tbPattern.Text = "Changed_#"
        ' Reset with Yes restores temps to preset_renamers and shows the first preset's pattern
        ' again.
        Click(renamer.bReset, "Yes")
        Assert.Equal(My.Settings.preset_renamers, My.Settings.temps)
        Assert.Equal("NewName_##", renamer.tbPattern.Text)
    End Sub

    <Fact>
    Public Sub TemplateNamesAreCheckedAndTheLastTemplateStays()
        Dim prompt As String = SelfServices.GetLangText("input_tmp_name")
        ' One bAdd click keeps prompting until a name is settled. Names with | or : are refused,
        ' since both separate fields in temps, and Add SN is refused as a duplicate. The blank
        ' name entered last ends the prompting with no message and no template, so the count stays
        ' two.
        Assert.Equal({prompt, SelfServices.GetLangText("tmp_name"), prompt, SelfServices.GetLangText("tmp_name1"), prompt, SelfServices.GetLangText("temp_exist"), prompt},
                     Click(renamer.bAdd, "=a|b", "OK", "=a:b", "OK", "=Add SN", "OK", "= "))
        Assert.Equal(2, renamer.cbTemplates.Items.Count)

        renamer.cbTemplates.SelectedIndex = 1
        ' Removing Add SN leaves one template. A second Remove then shows only keep_temp and
        ' removes nothing.
        Click(renamer.bRemove, "Yes")
        Assert.Equal({SelfServices.GetLangText("keep_temp")}, Click(renamer.bRemove, "OK"))
        Assert.Equal({"New name"}, renamer.cbTemplates.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub OkRenamesFilesAndFoldersAndUpdatesTheTargetList()
        renamer.tbPattern.Text = "*_##"

        ' The longest-first order renames c.txt while its folder still has its old name, so the
        ' file ends up as sub_04\c_01.txt.
        Assert.Equal({SelfServices.GetLangText("do_rename"), SelfServices.GetLangText("renamed_succ")}, Click(renamer.bOK, "Yes", "OK"))

        Assert.True(File.Exists(Path.Combine(dir, "sub_04", "c_01.txt")))
        Assert.True(File.Exists(Path.Combine(dir, "b_02.log")))
        Assert.True(File.Exists(Path.Combine(dir, "a_03.txt")))
        ' The main window's target list holds the renamed folder's new path afterward.
        Assert.Contains(Path.Combine(dir, "sub_04"), My.Forms.Main.tlvTarget.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
    End Sub

    <Fact>
    Public Sub OkRefusesEmptyPatternUnconfirmedExtensionAndNoChange()
        renamer.tbPattern.Text = " "
        ' A blank pattern is refused with input_pattern, but only after the do_rename question has
        ' been answered.
        Assert.Equal({SelfServices.GetLangText("do_rename"), SelfServices.GetLangText("input_pattern")}, Click(renamer.bOK, "Yes", "OK"))

        renamer.tbPattern.Text = "*.dat"
        ' A pattern with an extension asks change_ext, and answering No stops the rename.
        Assert.Equal({SelfServices.GetLangText("do_rename"), SelfServices.GetLangText("change_ext")}, Click(renamer.bOK, "Yes", "No"))

        renamer.tbPattern.Text = "*"
        ' A pattern of * alone gives every target its current name, so no_change1 is shown and
        ' a.txt stays as it is.
        Assert.Equal({SelfServices.GetLangText("do_rename"), SelfServices.GetLangText("no_change1")}, Click(renamer.bOK, "Yes", "OK"))
        Assert.True(File.Exists(Path.Combine(dir, "a.txt")))
    End Sub

    <Fact>
    Public Sub OkListsTheItemsThatFailed()
        ' b.log is second in the longest-first order, and b_2.log is already taken, so b.log
        ' cannot be renamed. The others still are, for example a.txt to a_3.txt.
        File.WriteAllText(Path.Combine(dir, "b_2.log"), "taken")
        renamer.tbPattern.Text = "*_#"

        Dim shown = Click(renamer.bOK, "Yes", "OK")

        ' The second message starts with the failed item's path and a --- line, and it contains
        ' cannot_rename1.
        Assert.StartsWith(Path.Combine(dir, "b.log") & vbCrLf & "---", shown(1))
        Assert.Contains(SelfServices.GetLangText("cannot_rename1"), shown(1))
        Assert.True(File.Exists(Path.Combine(dir, "a_3.txt")))
    End Sub
End Class
