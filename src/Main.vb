' Main window of a bulk file and folder renamer. Ready drives load into a tree, and a selected
' folder's contents go into a source list. Checking source items mirrors their full paths into a
' target list, and the Rename command passes those paths, joined with "|", to RenameResources.
' Buttons, menu items and keyboard shortcuts all run through Commands. Visible text is re-read
' through GetLangText using keys kept in each control's AccessibleDescription (text) and
' AccessibleName (tooltip). The language menu writes My.Settings.lang, loads the matching XML file
' and reloads the interface, and Me_Resize recomputes the whole layout by hand.
Imports IWshRuntimeLibrary
Imports TSSFL
Imports TSSFL.UIControl
Imports TSSFL.Utility

Public Class Main
    ''' <summary>
    ''' One handler serves every clickable label and switches on the control's Name. Link labels
    ''' open a URL from My.Settings, picking a language-specific setting where one exists. lLang and
    ''' lMenu instead drop a context menu at (0, Height) relative to the label, so it appears
    ''' directly under it.
    ''' </summary>
    Private Sub Labels_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lNews.Click, lLogo.Click, lEFN.Click, lCompLogo.Click, lLang.Click, lFB.Click, lTwitter.Click, lMenu.Click
        ' Errors propagate only when the start path ends in "Debug". Otherwise On Error Resume
        ' Next skips any failing statement and continues with the next one. The same guard opens
        ' most handlers below.
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        Select Case DirectCast(sender, Control).Name
            Case "lNews"
                OpenRes(My.Settings.u_updates)
            ' The home link has variants only for "sc" and "tc". For example, with lang "de" this
            ' falls to u_home, although the company link below does have a "de" variant.
            Case "lLogo", "lEFN"
                Select Case My.Settings.lang
                    Case "sc"
                        OpenRes(My.Settings.u_home_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_home_tc)
                    Case Else
                        OpenRes(My.Settings.u_home)
                End Select
            Case "lCompLogo"
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_company_de)
                    Case "fr"
                        OpenRes(My.Settings.u_company_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_company_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_company_tc)
                    Case Else
                        OpenRes(My.Settings.u_company)
                End Select
            Case "lLang"
                ' Offsetting by lLang.Height places the menu's top-left corner at the label's
                ' bottom-left corner.
                cmsLangs.Show(lLang, 0, lLang.Height)
            Case "lFB"
                OpenRes(My.Settings.u_facebook)
            Case "lTwitter"
                OpenRes(My.Settings.u_twitter)
            Case "lMenu"
                cmsHelp.Show(lMenu, 0, lMenu.Height)
        End Select
    End Sub

    ''' <summary>
    ''' Hover highlight for the top-right buttons; Buttons_MouseLeave restores topBottomColor, so
    ''' both handlers assume that is the resting colour.
    ''' </summary>
    Private Sub Buttons_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lLang.MouseEnter, lFB.MouseEnter, lTwitter.MouseEnter, lMenu.MouseEnter
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        Dim lab As Control = DirectCast(sender, Control)
        lab.BackColor = Declarer.sideColor
    End Sub

    Private Sub Buttons_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lLang.MouseLeave, lFB.MouseLeave, lTwitter.MouseLeave, lMenu.MouseLeave
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        Dim lab As Control = DirectCast(sender, Control)
        lab.BackColor = Declarer.topBottomColor
    End Sub

    ''' <summary>
    ''' Rebuilds every localized string from the current language document. It runs from Me_Load and
    ''' is public, so it can run again after a language change. It clears and refills cmsLangs on
    ''' each call, so repeated calls do not pile up menu entries.
    ''' </summary>
    Public Sub LoadLangText()
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' Produces "<version text><MAIN_VER> (<build text><BUILD_VER>)". Only the two prefixes
        ' come from the language file.
        lVer.Text = GetLangText("version") & Declarer.MAIN_VER & " (" & GetLangText("build") & Declarer.BUILD_VER & ")"
        For Each c As Control In Me.Controls
            ' A Nothing or empty key leaves the control's designer text unchanged; both checks are
            ' needed because Length on Nothing would fail.
            If c.AccessibleDescription IsNot Nothing Then
                If c.AccessibleDescription.Length > 0 Then
                    c.Text = GetLangText(c.AccessibleDescription)
                End If
            End If
            ' Only one level of nesting is walked, into Panels. Only these panel children get
            ' tooltips here; direct children of the form get text but no tooltip.
            If TypeOf c Is Panel Then
                For Each d As Control In c.Controls
                    If d.AccessibleDescription IsNot Nothing Then
                        If d.AccessibleDescription.Length > 0 Then
                            d.Text = GetLangText(d.AccessibleDescription)
                        End If
                    End If
                    If d.AccessibleName IsNot Nothing Then
                        If d.AccessibleName.Length > 0 Then
                            tt.SetToolTip(d, GetLangText(d.AccessibleName))
                        End If
                    End If
                Next
            End If
        Next c
        ' Buttons in both halves of scRight are not reached by the loop above; they receive
        ' tooltips only, and their Text is left as designed.
        For Each c As Control In scRight.Panel1.Controls
            If TypeOf c Is Button Then
                If c.AccessibleName IsNot Nothing Then
                    If c.AccessibleName.Length > 0 Then
                        tt.SetToolTip(c, GetLangText(c.AccessibleName))
                    End If
                End If
            End If
        Next c
        For Each c As Control In scRight.Panel2.Controls
            If TypeOf c Is Button Then
                If c.AccessibleName IsNot Nothing Then
                    If c.AccessibleName.Length > 0 Then
                        tt.SetToolTip(c, GetLangText(c.AccessibleName))
                    End If
                End If
            End If
        Next c
        ' Each context menu item is translated from its AccessibleDescription key, like the
        ' controls above.
        For Each ts As ToolStripMenuItem In cmsSource.Items
            If ts.AccessibleDescription IsNot Nothing Then
                If ts.AccessibleDescription.Length > 0 Then
                    ts.Text = GetLangText(ts.AccessibleDescription)
                End If
            End If
        Next ts
        For Each ts As ToolStripItem In cmsTarget.Items
            If ts.AccessibleDescription IsNot Nothing Then
                If ts.AccessibleDescription.Length > 0 Then
                    ts.Text = GetLangText(ts.AccessibleDescription)
                End If
            End If
        Next ts
        For Each ts As ToolStripItem In cmsHelp.Items
            If ts.AccessibleDescription IsNot Nothing Then
                If ts.AccessibleDescription.Length > 0 Then
                    ts.Text = GetLangText(ts.AccessibleDescription)
                End If
            End If
        Next ts
        ' The shortcut column of the Run item shows translated text (the double-click hint)
        ' instead of a key combination.
        tsmiRun.ShortcutKeyDisplayString = GetLangText("dclick")
        tsmiAbout.Text = GetLangText("about") & "WinExt Bulk Renamer"
        ' Keeps any sort arrow that tlv_ColumnClick appended to a header. For example, "Name ▼"
        ' becomes the new translation of "name" followed by " ▼". IIf evaluates both branches and
        ' returns Object, hence the ToString.
        chSName.Text = IIf(chSName.Text.Contains("▼"), GetLangText("name") & " ▼", IIf(chSName.Text.Contains("▲"), GetLangText("name") & " ▲", GetLangText("name"))).ToString
        chSSize.Text = IIf(chSSize.Text.Contains("▼"), GetLangText("size") & " ▼", IIf(chSSize.Text.Contains("▲"), GetLangText("size") & " ▲", GetLangText("size"))).ToString
        chSType.Text = IIf(chSType.Text.Contains("▼"), GetLangText("type") & " ▼", IIf(chSType.Text.Contains("▲"), GetLangText("type") & " ▲", GetLangText("type"))).ToString
        chSModified.Text = IIf(chSModified.Text.Contains("▼"), GetLangText("modi_date") & " ▼", IIf(chSModified.Text.Contains("▲"), GetLangText("modi_date") & " ▲", GetLangText("modi_date"))).ToString
        chSCreated.Text = IIf(chSCreated.Text.Contains("▼"), GetLangText("crea_date") & " ▼", IIf(chSCreated.Text.Contains("▲"), GetLangText("crea_date") & " ▲", GetLangText("crea_date"))).ToString
        chTFullPath.Text = IIf(chTFullPath.Text.Contains("▼"), GetLangText("target_tip") & " ▼", IIf(chTFullPath.Text.Contains("▲"), GetLangText("target_tip") & " ▲", GetLangText("target_tip"))).ToString
        ' Tag holds the bare current path, so the label can be rebuilt with the new prefix. While
        ' no folder has been loaded, Tag is Nothing and the label is left alone.
        If lCurrentPath.Tag IsNot Nothing Then lCurrentPath.Text = GetLangText("curr_path") & lCurrentPath.Tag.ToString
        ' The text changes width with the language, so Left is recomputed afterwards. This keeps
        ' each label's right edge BaseSpacing left of lFB. Both labels get the same anchor.
        lWinExt.Text = "# " & GetLangText(lWinExt.AccessibleDescription) & " #"
        lDonate.Text = "# " & GetLangText(lDonate.AccessibleDescription) & " #"
        lWinExt.Left = lFB.Left - Declarer.BaseSpacing - lWinExt.Width
        lDonate.Left = lFB.Left - Declarer.BaseSpacing - lDonate.Width
        ' Language names are listed in their own script and never translated; only the final
        ' "translate" entry is. A "-" entry is created by the ToolStrip as a separator.
        With cmsLangs
            .Items.Clear()
            .Items.Add("Deutsch")
            .Items.Add("English")
            .Items.Add("Español")
            .Items.Add("Français")
            .Items.Add("Italiano")
            .Items.Add("Nederlands")
            .Items.Add("Polski")
            .Items.Add("Português (Brasil)")
            .Items.Add("Slovenščina")
            .Items.Add("Türkçe")
            .Items.Add("Русский")
            .Items.Add("العربية")
            .Items.Add("한국어")
            .Items.Add("简体中文")
            .Items.Add("繁體中文")
            .Items.Add("-")
            .Items.Add(GetLangText("translate"))
        End With
        Dim tsm As ToolStripMenuItem
        Dim ensure As Boolean
        ' Maps the stored language code to its native name and ticks the first match. This table
        ' must stay in step with the one in cmsLangs_ItemClicked. The TypeOf test skips the
        ' separator.
        For Each item As Object In cmsLangs.Items
            If TypeOf item Is ToolStripMenuItem Then
                tsm = DirectCast(item, ToolStripMenuItem)
                If My.Settings.lang = "en" AndAlso tsm.Text = "English" Then
                    tsm.Checked = True
                    ensure = True
                    Exit For
                ElseIf My.Settings.lang = "fr" AndAlso tsm.Text = "Français" Then
                    tsm.Checked = True
                    ensure = True
                    Exit For
                ElseIf My.Settings.lang = "ru" AndAlso tsm.Text = "Русский" Then
                    tsm.Checked = True
                    ensure = True
                    Exit For
                ElseIf My.Settings.lang = "it" AndAlso tsm.Text = "Italiano" Then
                    tsm.Checked = True
                    ensure = True
                    Exit For
                ElseIf My.Settings.lang = "nl" AndAlso tsm.Text = "Nederlands" Then
                    tsm.Checked = True
                    ensure = True
                    Exit For
                ElseIf My.Settings.lang = "es" AndAlso tsm.Text = "Español" Then
                    tsm.Checked = True
                    ensure = True
                    Exit For
                ElseIf My.Settings.lang = "pl" AndAlso tsm.Text = "Polski" Then
                    tsm.Checked = True
                    ensure = True
                    Exit For
                ElseIf My.Settings.lang = "ko" AndAlso tsm.Text = "한국어" Then
                    tsm.Checked = True
                    ensure = True
                    Exit For
                ElseIf My.Settings.lang = "tr" AndAlso tsm.Text = "Türkçe" Then
                    tsm.Checked = True
                    ensure = True
                    Exit For
                ElseIf My.Settings.lang = "de" AndAlso tsm.Text = "Deutsch" Then
                    tsm.Checked = True
                    ensure = True
                    Exit For
                ElseIf My.Settings.lang = "pt_br" AndAlso tsm.Text = "Português (Brasil)" Then
                    tsm.Checked = True
                    ensure = True
                    Exit For
                ElseIf My.Settings.lang = "sc" AndAlso tsm.Text = "简体中文" Then
                    tsm.Checked = True
                    ensure = True
                    Exit For
                ElseIf My.Settings.lang = "ar" AndAlso tsm.Text = "العربية" Then
                    tsm.Checked = True
                    ensure = True
                    Exit For
                ElseIf My.Settings.lang = "sl" AndAlso tsm.Text = "Slovenščina" Then
                    tsm.Checked = True
                    ensure = True
                    Exit For
                ElseIf My.Settings.lang = "tc" AndAlso tsm.Text = "繁體中文" Then
                    tsm.Checked = True
                    ensure = True
                    Exit For
                End If
            End If
        Next item
        ' An unrecognized or empty code ticks English, so exactly one language is always shown as
        ' current in the menu. This affects only the tick, not which language file is loaded.
        If Not ensure Then
            For Each item As Object In cmsLangs.Items
                If TypeOf item Is ToolStripMenuItem Then
                    tsm = DirectCast(item, ToolStripMenuItem)
                    If tsm.Text = "English" Then
                        tsm.Checked = True
                        Exit For
                    End If
                End If
            Next item
        End If
    End Sub

    ''' <summary>
    ''' Translation runs first so text widths are final before layout. The order of Images.Add fixes
    ''' the indexes used by the TreeNode constructors: 0 drive, 1 folder, 2 file, 3 CD-ROM, 4
    ''' network. ilTarget index 0 is the folder icon that Commands "Add" and "Clear" rely on.
    ''' </summary>
    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        LoadLangText()
        ilTV.Images.Clear()
        ilTV.Images.Add(My.Resources.drive16)
        ilTV.Images.Add(My.Resources.folder16)
        ilTV.Images.Add(My.Resources.file16)
        ilTV.Images.Add(My.Resources.rom16)
        ilTV.Images.Add(My.Resources.network16)
        ilTarget.Images.Add(My.Resources.folder16_2)
        ' Drives that are not ready (such as an empty optical drive) are skipped entirely; reading
        ' their VolumeLabel would fail.
        Dim drives() As IO.DriveInfo = IO.DriveInfo.GetDrives
        Dim dname As String
        Dim tn As TreeNode
        For Each di As IO.DriveInfo In drives
            If di.IsReady Then
                ' For example, a volume labelled "System" on "C:\" is shown as "System (C:)".
                dname = di.VolumeLabel & " (" & di.Name.Replace(":\", ":") & ")"
                If di.DriveType = IO.DriveType.CDRom Then
                    tn = New TreeNode(dname, 3, 3)
                ElseIf di.DriveType = IO.DriveType.Network Then
                    Dim fso As New FileSystemObject
                    dname = fso.GetDrive(di.Name).ShareName & " (" & di.Name.Replace(":\", ":") & ")"
                    tn = New TreeNode(dname, 4, 4)
                Else
                    tn = New TreeNode(dname, 0, 0)
                End If
                ' The node Name carries the lowercased root path, e.g. "c:\". tv_AfterSelect
                ' treats Name as the directory to open, and subfolder nodes store their full Path
                ' the same way.
                tn.Name = di.Name.ToLower
                tv.Nodes.Add(tn)
            End If
        Next di
        ' Runs the layout once before the first show, then positions the window at 38.2% of the
        ' free work-area space. For example, a 1920-pixel-wide area and a 1000-pixel form give
        ' (920) * 0.382 ≈ 351 for Left.
        tv.Select()
        Me_Resize(Me, New EventArgs)
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) * 0.382
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) * 0.382
    End Sub

    ''' <summary>
    ''' Turns the sender into one command word, so buttons, menu items and the shortcuts in Me_KeyUp
    ''' share a single path. That path is precondition checks first, then the action. A sender not
    ''' listed leaves str empty; no Case matches and nothing happens.
    ''' </summary>
    Private Sub Commands(ByVal sender As Object, ByVal e As System.EventArgs) Handles bUp.Click, bAll.Click, bInvert.Click, bFind.Click, bPath.Click, bRun.Click, bPro.Click, bAdd.Click, bRemove.Click, bClear.Click, bRename.Click, tsmiUp.Click, tsmiAll.Click, tsmiInvert.Click, tsmiFind.Click, tsmiPath.Click, tsmiRun.Click, tsmiPro.Click, tsmiAdd.Click, tsmiRemove.Click, tsmiCls.Click, tsmiRename.Click
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        Dim str As String = String.Empty
        If TypeOf sender Is ToolStripItem Then
            Select Case DirectCast(sender, ToolStripItem).Name
                Case "tsmiUp"
                    str = "Up"
                Case "tsmiAll"
                    str = "All"
                Case "tsmiInvert"
                    str = "Invert"
                Case "tsmiFind"
                    str = "Find"
                Case "tsmiPath"
                    str = "Path"
                Case "tsmiRun"
                    str = "Run"
                Case "tsmiPro"
                    str = "Pro"
                Case "tsmiAdd"
                    str = "Add"
                Case "tsmiRemove"
                    str = "Remove"
                Case "tsmiCls"
                    str = "Clear"
                Case "tsmiRename"
                    str = "Rename"
            End Select
        Else
            Select Case DirectCast(sender, Control).Name
                Case "bUp"
                    str = "Up"
                Case "bAll"
                    str = "All"
                Case "bInvert"
                    str = "Invert"
                Case "bFind"
                    str = "Find"
                Case "bPath"
                    str = "Path"
                Case "bRun"
                    str = "Run"
                Case "bPro"
                    str = "Pro"
                Case "bAdd"
                    str = "Add"
                Case "bRemove"
                    str = "Remove"
                Case "bClear"
                    str = "Clear"
                Case "bRename"
                    str = "Rename"
            End Select
        End If
        ' Rename needs at least one target. Paths are joined with "|" and the trailing bar is cut.
        ' For example, "C:\a.txt" and "C:\b" become "C:\a.txt|C:\b".
        Dim targets As String = String.Empty
        If General.InStrings(str, "Rename") Then
            If tlvTarget.Items.Count < 1 Then
                MsgBox(GetLangText("no_check"), MsgBoxStyle.Information)
                Exit Sub
            Else
                For Each lvi As ListViewItem In tlvTarget.Items
                    targets &= lvi.Text & "|"
                Next lvi
                targets = targets.Substring(0, targets.Length - 1)
            End If
        End If
        ' Source commands need a non-empty list, and all but Find also need a selection. Find
        ' works without one because it replaces the selection anyway.
        If General.InStrings(str, "Find", "Path", "Pro", "Run") Then
            If tlvSource.Items.Count < 1 Then
                MsgBox(GetLangText("no_data"), MsgBoxStyle.Information)
                Exit Sub
            Else
                If tlvSource.SelectedItems.Count < 1 Then
                    If str <> "Find" Then
                        MsgBox(GetLangText("sel_item"), MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If
            End If
        End If
        Select Case str
            ' Tag holds the current folder. A length over 3 means it is not a drive root. For
            ' example, "C:\Users" (8) loads "C:\", while "C:\" (3) stays put.
            Case "Up"
                Dim di As New IO.DirectoryInfo(lCurrentPath.Tag.ToString)
                If di.FullName.Length > 3 Then LoadSource(di.Parent.FullName)
            Case "Find"
                ' Matching is case-insensitive and by substring through Like. Characters such as
                ' ?, # and [ in the input therefore act as pattern characters. Each hit is both
                ' selected and checked, and checking also adds it to the target list through
                ' tlvSource_ItemChecked.
                Dim search As String = InputBox(GetLangText("find_input_res1")).Trim.ToLower
                If search.Length > 0 Then
                    For Each lvi As ListViewItem In tlvSource.SelectedItems
                        lvi.Selected = False
                    Next lvi
                    For Each lvi As ListViewItem In tlvSource.Items
                        If lvi.Text.ToLower Like "*" & search & "*" Then
                            lvi.Selected = True
                            lvi.Checked = True
                        End If
                    Next lvi
                    ' Scrolls the first hit to the top and gives focus to the list so the
                    ' selection is visible.
                    If tlvSource.SelectedItems.Count > 0 Then tlvSource.TopItem = tlvSource.SelectedItems(0)
                    tlvSource.Select()
                End If
            Case "All"
                ' Every Checked change raises ItemChecked, so All and Invert also add and remove
                ' target entries one item at a time.
                For Each lvi As ListViewItem In tlvSource.Items
                    lvi.Checked = True
                Next lvi
            Case "Invert"
                For Each lvi As ListViewItem In tlvSource.Items
                    lvi.Checked = Not lvi.Checked
                Next lvi
            Case "Run"
                ' Tag holds each item's full path; paths that no longer exist on disk are silently
                ' skipped.
                For Each lvi As ListViewItem In tlvSource.SelectedItems
                    If FileIO.FileSystem.FileExists(lvi.Tag.ToString) OrElse FileIO.FileSystem.DirectoryExists(lvi.Tag.ToString) Then TFile.ExecFileFolder(lvi.Tag.ToString)
                Next lvi
            Case "Path"
                ' Each selected path is followed by CRLF. For example, two items give "C:\a" CRLF
                ' "C:\b" CRLF, including the final break.
                Dim sent As String = String.Empty
                Clipboard.Clear()
                For Each lvi As ListViewItem In tlvSource.SelectedItems
                    sent &= lvi.Tag.ToString & vbCrLf
                Next lvi
                Clipboard.SetText(sent)
                MsgBox(GetLangText("copied_path"), MsgBoxStyle.Information)
            Case "Pro"
                For Each lvi As ListViewItem In tlvSource.SelectedItems
                    If FileIO.FileSystem.FileExists(lvi.Tag.ToString) OrElse FileIO.FileSystem.DirectoryExists(lvi.Tag.ToString) Then TFile.ShowProperty(Me.Handle, lvi.Tag.ToString)
                Next lvi
            ' Resets the image list to just the folder icon, so index 0 keeps meaning "folder" for
            ' later additions.
            Case "Clear"
                tlvTarget.Items.Clear()
                ilTarget.Images.Clear()
                ilTarget.Images.Add(My.Resources.folder16_2)
            Case "Remove"
                ' BeginUpdate and EndUpdate suspend redrawing while several items are removed.
                tlvTarget.BeginUpdate()
                For Each lvit As ListViewItem In tlvTarget.SelectedItems
                    tlvTarget.Items.Remove(lvit)
                Next lvit
                tlvTarget.EndUpdate()
            Case "Add"
                ' Manual entry of a path. It must exist as a file or folder. Anything shorter than
                ' 4 characters, such as "C:\", is refused as a drive root.
                Dim res As String = InputBox(GetLangText("manual_add")).Trim
                If res.Length < 1 Then Exit Sub
                If Not FileIO.FileSystem.FileExists(res) AndAlso Not FileIO.FileSystem.DirectoryExists(res) Then
                    MsgBox(GetLangText("res_no_exist1"), MsgBoxStyle.Information)
                    Exit Sub
                ElseIf res.Length < 4 Then
                    MsgBox(GetLangText("add_drive"), MsgBoxStyle.Information)
                    Exit Sub
                Else
                    ' Trimming the trailing backslash makes "C:\Temp\" and "C:\Temp" the same
                    ' entry for the exact-text duplicate check that follows.
                    If res.Substring(res.Length - 1) = "\" Then res = res.Substring(0, res.Length - 1)
                    If Not tlvTarget.FindItemWithText(res, False, 0, False) Is Nothing Then Exit Sub
                End If
                ' Folders use icon 0. A file gets its own small icon appended, and the item points
                ' at the last index. If no icon is returned, the file is not added.
                If FileIO.FileSystem.DirectoryExists(res) Then
                    tlvTarget.TopItem = tlvTarget.Items.Add(res, 0)
                Else
                    Dim ic As Icon = TFile.GetSmallIcon(res)
                    If ic IsNot Nothing Then
                        ilTarget.Images.Add(ic)
                        tlvTarget.TopItem = tlvTarget.Items.Add(res, ilTarget.Images.Count - 1)
                    End If
                End If
                tlvTarget.TopItem.Selected = True
                tlvTarget.Select()
            Case "Rename"
                ' RenameResources receives the "|"-joined target paths built above.
                RenameResources(targets)
        End Select
    End Sub

    ''' <summary>
    ''' Shortcuts call the handlers directly with a button or menu item as sender, so the name
    ''' switches there pick the right action. The F keys are tested before any modifier, so Ctrl+F2
    ''' still renames. F1 acts as a click on the help item of cmsHelp.
    ''' </summary>
    Private Sub Me_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        If e.KeyCode = Keys.F1 Then
            cmsHelp_ItemClicked(tsmiHelp, New ToolStripItemClickedEventArgs(tsmiHelp))
        ElseIf e.KeyCode = Keys.F2 Then
            Commands(bRename, New EventArgs)
        ElseIf e.KeyCode = Keys.F3 Then
            Commands(bFind, New EventArgs)
        ElseIf e.KeyCode = Keys.F4 Then
            Commands(bPath, New EventArgs)
        ElseIf e.Alt AndAlso e.KeyCode = Keys.Enter Then
            Commands(bPro, New EventArgs)
        ElseIf e.Alt AndAlso e.KeyCode = Keys.Up Then
            Commands(bUp, New EventArgs)
        ElseIf e.Control AndAlso e.KeyCode = Keys.A Then
            Commands(bAll, New EventArgs)
        ElseIf e.Control AndAlso e.KeyCode = Keys.I Then
            Commands(bInvert, New EventArgs)
        ElseIf e.Control AndAlso e.KeyCode = Keys.R Then
            Commands(bRemove, New EventArgs)
        ElseIf e.Control AndAlso e.KeyCode = Keys.L Then
            Commands(bClear, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Both lists follow scRight's client width, 2 pixels wider, whenever the outer splitter moves.
    ''' </summary>
    Private Sub scLeft_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles scLeft.SplitterMoved
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        tlvSource.Width = scRight.ClientSize.Width + 2
        tlvTarget.Width = tlvSource.Width
    End Sub

    ''' <summary>
    ''' Each list stretches from its own Top to 1 pixel past the bottom of its panel.
    ''' </summary>
    Private Sub scRight_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles scRight.SplitterMoved
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        tlvSource.Height = scRight.Panel1.ClientSize.Height - tlvSource.Top + 1
        tlvTarget.Height = scRight.Panel2.ClientSize.Height - tlvTarget.Top + 1
    End Sub

    ''' <summary>
    ''' Clears the arrow from every header, then flips one sort order kept for the whole list, not
    ''' per column. A list in any order other than Ascending, including None on the first click,
    ''' becomes Ascending. Clicking a different column therefore still flips the order: Ascending on
    ''' Name, then a click on Size, gives Descending on Size.
    ''' </summary>
    Private Sub tlv_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles tlvSource.ColumnClick, tlvTarget.ColumnClick
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        Dim tlv As TListView = DirectCast(sender, TListView)
        For Each cl As ColumnHeader In tlv.Columns
            cl.Text = cl.Text.Replace(" ▼", "").Replace(" ▲", "")
        Next cl
        If tlv.Sorting = SortOrder.Ascending Then
            tlv.Sorting = SortOrder.Descending
            tlv.Columns(e.Column).Text &= " ▼"
        Else
            tlv.Sorting = SortOrder.Ascending
            tlv.Columns(e.Column).Text &= " ▲"
        End If
        tlv.ListViewItemSorter = New ListViewItemComparer(e.Column, tlv.Sorting)
    End Sub

    Private Sub tlvSource_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlvSource.DoubleClick
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' A double-click runs the first selected item if it is a file. Anything else is treated as
        ' a folder and opened in the source list.
        If tlvSource.Items.Count > 0 Then
            If tlvSource.SelectedItems.Count > 0 Then
                Dim lvi As ListViewItem = tlvSource.SelectedItems(0)
                If FileIO.FileSystem.FileExists(lvi.Tag.ToString) Then
                    TFile.ExecFileFolder(lvi.Tag.ToString)
                Else
                    LoadSource(lvi.Tag.ToString)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Node Name is a full path. A vanished directory, such as an ejected drive, is reported and
    ''' its node removed. Children are filled only while the node has none, so a folder without
    ''' subfolders is rescanned on each select.
    ''' </summary>
    Public Sub tv_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tv.AfterSelect
        If Not FileIO.FileSystem.DirectoryExists(e.Node.Name) Then
            MsgBox(GetLangText("no_removed") & vbCrLf & e.Node.Name, MsgBoxStyle.Information)
            tv.SelectedNode.Remove()
        ElseIf e.Node.Nodes.Count <= 0 Then
            Dim fso As New FileSystemObject
            Dim count As Integer
            Dim fd As Folder = fso.GetFolder(e.Node.Name)
            Dim accessible As Boolean = True
            ' Reading SubFolders.Count and then Files.Count probes access. If either fails, the
            ' folder is treated as inaccessible and no children are added, but LoadSource below
            ' still runs.
            Try
                count = fd.SubFolders.Count
            Catch ex As Exception
                accessible = False
            End Try
            If accessible Then
                Try
                    count = fd.Files.Count
                Catch ex As Exception
                    accessible = False
                End Try
            End If
            If accessible Then
                Dim tn As TreeNode
                For Each fds As Folder In fd.SubFolders
                    ' Paths shorter than 4 characters, which would be drive roots, are not added
                    ' as children.
                    If fds.Path.Length >= 4 Then
                        tn = New TreeNode(fds.Name, 1, 1)
                        tn.Name = fds.Path
                        e.Node.Nodes.Add(tn)
                    End If
                Next fds
                e.Node.Expand()
            End If
        End If
        LoadSource(e.Node.Name)
    End Sub

    ''' <summary>
    ''' Keeps the target list in step with source check marks; nothing happens while loadingSource
    ''' is True. Targets are matched by exact text against the source item's full path in Tag. When
    ''' the target list is empty, TargetItem stays Nothing.
    ''' </summary>
    Private Sub tlvSource_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles tlvSource.ItemChecked
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        If loadingSource Then Exit Sub
        Dim TargetItem As ListViewItem
        If tlvTarget.Items.Count > 0 Then TargetItem = tlvTarget.FindItemWithText(e.Item.Tag.ToString, False, 0, False)
        If e.Item.Checked Then
            ' The source icon is copied into ilTarget and used at the new last index, so a
            ' target's icon matches its source entry.
            ilTarget.Images.Add(ilSource.Images(e.Item.ImageIndex))
            If TargetItem Is Nothing Then tlvTarget.Items.Add(e.Item.Tag.ToString, ilTarget.Images.Count - 1)
        Else
            If Not TargetItem Is Nothing Then tlvTarget.Items.Remove(TargetItem)
        End If
    End Sub

    ''' <summary>
    ''' The menu is hidden before acting, so it is gone before a browser page or modal dialog
    ''' appears. Each web item picks a language-specific URL setting where one exists and otherwise
    ''' the default one.
    ''' </summary>
    Private Sub cmsHelp_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsHelp.ItemClicked
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        cmsHelp.Visible = False
        Select Case e.ClickedItem.Name
            Case "tsmiHelp"
                Select Case My.Settings.lang
                    Case "sc"
                        OpenRes(My.Settings.u_usage_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_usage_tc)
                    Case Else
                        OpenRes(My.Settings.u_usage)
                End Select
            Case "tsmiNew"
                OpenRes(My.Settings.u_updates)
            Case "tsmiSupport"
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_support_de)
                    Case "fr"
                        OpenRes(My.Settings.u_support_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_support_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_support_tc)
                    Case Else
                        OpenRes(My.Settings.u_support)
                End Select
            Case "tsmiHome"
                Select Case My.Settings.lang
                    Case "sc"
                        OpenRes(My.Settings.u_home_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_home_tc)
                    Case Else
                        OpenRes(My.Settings.u_home)
                End Select
            Case "tsmiFree"
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_free_de)
                    Case "fr"
                        OpenRes(My.Settings.u_free_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_free_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_free_tc)
                    Case Else
                        OpenRes(My.Settings.u_free)
                End Select
            Case "tsmiCHome"
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_company_de)
                    Case "fr"
                        OpenRes(My.Settings.u_company_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_company_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_company_tc)
                    Case Else
                        OpenRes(My.Settings.u_company)
                End Select
            Case "tsmiTrans"
                OpenRes(My.Settings.u_translate)
            Case "tsmiCheckVersion"
                ' The version check runs between WaitPrompt and AfterPrompt on lProgress, so the
                ' prompt is shown for the whole check.
                WaitPrompt(GetLangText("checking_new"), Me, lProgress)
                CheckLatestVer(False)
                AfterPrompt(Me, lProgress)
            Case "tsmiRecommend"
                Select Case My.Settings.lang
                    Case "sc"
                        OpenRes(My.Settings.u_recommend_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_recommend_tc)
                    Case Else
                        OpenRes(My.Settings.u_recommend)
                End Select
            Case "tsmiAbout"
                About.ShowDialog()
        End Select
    End Sub

    ''' <summary>
    ''' Stops the timer before calling CheckLatestVer, so each Start of tNews produces exactly one
    ''' check.
    ''' </summary>
    Private Sub tNews_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tNews.Tick
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        tNews.Stop()
        CheckLatestVer(True)
    End Sub

    ''' <summary>
    ''' All layout is computed here. For example, a client height of 600, pBottom height 30 and a
    ''' banner ending at 60 give scLeft.Top 61 and height 600 - 30 - 61 - 1 = 508. The first target
    ''' column is the list's client width minus 25.
    ''' </summary>
    Private Sub Me_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        pBottom.Top = ClientSize.Height - pBottom.Height
        scLeft.Location = New Point(1, pBanner.Top + pBanner.Height + 1)
        scLeft.Size = New Size(ClientSize.Width - 2, ClientSize.Height - pBottom.Height - scLeft.Top - 1)
        lCompLogo.Left = ClientSize.Width - lCompLogo.Width
        tlvSource.Width = scRight.ClientSize.Width + 1
        tlvSource.Height = scRight.Panel1.ClientSize.Height - tlvSource.Top + 1
        tlvTarget.Width = tlvSource.Width
        tlvTarget.Height = scRight.Panel2.ClientSize.Height - tlvTarget.Top + 1
        tlvTarget.Columns(0).Width = tlvTarget.ClientSize.Width - 25
        scLeft.Panel2MinSize = 405
        ' Top-right labels are placed right to left, BaseSpacing apart. With width 1000, spacing 5
        ' and lMenu 30 wide, lMenu.Left is 965. lLang's offset uses lMenu's width.
        lMenu.Left = ClientSize.Width - Declarer.BaseSpacing - lMenu.Width
        lLang.Left = lMenu.Left - Declarer.BaseSpacing - lMenu.Width
        lTwitter.Left = lLang.Left - Declarer.BaseSpacing - lLang.Width
        lFB.Left = lTwitter.Left - Declarer.BaseSpacing - lTwitter.Width
        lWinExt.Left = lFB.Left - Declarer.BaseSpacing - lWinExt.Width
        lDonate.Left = lFB.Left - Declarer.BaseSpacing - lDonate.Width
    End Sub

    ''' <summary>
    ''' Stores the code for the clicked language and saves settings. The translate entry only opens
    ''' a URL, and the separator matches nothing, so in those cases the code is unchanged and no
    ''' reload happens. Picking the current language also skips the reload.
    ''' </summary>
    Private Sub cmsLangs_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsLangs.ItemClicked
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        Dim lgs As String = My.Settings.lang
        cmsLangs.Visible = False
        Select Case e.ClickedItem.Text
            Case "English"
                My.Settings.lang = "en"
            Case "Français"
                My.Settings.lang = "fr"
            Case "Polski"
                My.Settings.lang = "pl"
            Case "Русский"
                My.Settings.lang = "ru"
            Case "Nederlands"
                My.Settings.lang = "nl"
            Case "Türkçe"
                My.Settings.lang = "tr"
            Case "Italiano"
                My.Settings.lang = "it"
            Case "Deutsch"
                My.Settings.lang = "de"
            Case "Español"
                My.Settings.lang = "es"
            Case "Slovenščina"
                My.Settings.lang = "sl"
            Case "العربية"
                My.Settings.lang = "ar"
            Case "Português (Brasil)"
                My.Settings.lang = "pt_br"
            Case "简体中文"
                My.Settings.lang = "sc"
            Case "한국어"
                My.Settings.lang = "ko"
            Case "繁體中文"
                My.Settings.lang = "tc"
            ' This Case is evaluated at click time and compared with the current translation,
            ' which is the text LoadLangText gave the final menu entry.
            Case GetLangText("translate")
                OpenRes(My.Settings.u_translate)
        End Select
        My.Settings.Save()
        If lgs <> My.Settings.lang Then
            ' Loads "<startPath>\langs\<code>.xml", takes its LANG_TEXT element as the new root
            ' for text lookups, then refreshes the interface.
            Declarer.LangDocument.Load(Declarer.startPath & "\langs\" & My.Settings.lang & ".xml")
            Declarer.LangRoot = Declarer.LangDocument.Item("LANG_TEXT")
            ReloadInterfacesWithLang()
        End If
    End Sub

    ''' <summary>
    ''' The WinExt link has "de", "fr", "sc" and "tc" variants; any other language uses u_we.
    ''' </summary>
    Public Sub lWinExt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lWinExt.Click
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        Select Case My.Settings.lang
            Case "de"
                OpenRes(My.Settings.u_we_de)
            Case "fr"
                OpenRes(My.Settings.u_we_fr)
            Case "sc"
                OpenRes(My.Settings.u_we_sc)
            Case "tc"
                OpenRes(My.Settings.u_we_tc)
            Case Else
                OpenRes(My.Settings.u_we)
        End Select
    End Sub

    ''' <summary>
    ''' The donation link has only an "sc" variant; every other language uses u_pp.
    ''' </summary>
    Public Sub lDonate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lDonate.Click
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        Select Case My.Settings.lang
            Case "sc"
                OpenRes(My.Settings.u_pp_sc)
            Case Else
                OpenRes(My.Settings.u_pp)
        End Select
    End Sub
End Class
