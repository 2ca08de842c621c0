' Shared helper routines for the main form and the renamer dialog: localized text lookup, a wait
' overlay, settings upkeep, an online version check, size formatting, folder listing and the
' rename preview. LoadSource fills the main list from a folder, and RenameResources turns a
' "|"-separated path list into rows of the renamer's preview list, with each name in both columns.
' RenamePreview then overwrites the second column from a pattern, which CheckPattern can strip of
' forbidden characters first. AfterPrompt undoes what WaitPrompt sets. The routines share module
' state, chiefly startPath, LangRoot and loadingSource, and act directly on the Main, Renamer and
' About forms.
Imports System.Net
Imports IWshRuntimeLibrary

''' <summary>
''' The sub routines
''' </summary>
Module SelfServices
    ''' <summary>
    ''' Get the localized text for a key
    ''' </summary>
    ''' <param name="entry">the lang string</param>
    ''' <returns>The output text for the input key</returns>
    Public Function GetLangText(ByVal entry As String) As String
        ' Most routines here start this way: unless startPath ends with "Debug", runtime errors
        ' are skipped and execution goes on at the next statement, so failures show only in a
        ' Debug start path.
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Keys are matched in lower case, so "New_Ver" and "new_ver" find the same child element
        ' of LangRoot, and its "text" attribute is the translation.
        If LangRoot(entry.ToLower) IsNot Nothing Then
            Return LangRoot(entry.ToLower).GetAttribute("text")
        End If

        ' With no matching element the key itself comes back, so a missing translation shows the
        ' raw key rather than blank text.
        Return entry
    End Function

    ''' <summary>
    ''' Show the wait prompt
    ''' </summary>
    ''' <param name="prompt">the prompt title</param>
    ''' <param name="f">Prompt</param>
    ''' <param name="l">Prompt label</param>
    Sub WaitPrompt(prompt As String, ByRef f As Form, ByRef l As Label)
        If Not startPath Like "*Debug" Then On Error Resume Next

        Cursor.Current = Cursors.WaitCursor
        ' Disabling the form blocks user input until AfterPrompt enables it again.
        f.Enabled = False
        l.Visible = True
        l.Text = prompt
        ' Centers the label in the client area; for a 400x300 client and a 100x20 label it lands
        ' at (150, 140).
        l.Location = New Point((f.ClientSize.Width - l.Width) / 2, (f.ClientSize.Height - l.Height) / 2)
        l.BringToFront()
        ' Repaints now so the prompt is visible before the caller starts blocking work on the UI
        ' thread.
        f.Refresh()
    End Sub

    ''' <summary>
    ''' Hide the wait prompt
    ''' </summary>
    ''' <param name="f">Prompt</param>
    ''' <param name="l">Prompt label</param>
    Sub AfterPrompt(ByRef f As Form, ByRef l As Label)
        If Not startPath Like "*Debug" Then On Error Resume Next

        Cursor.Current = Cursors.Default
        l.Visible = False
        f.Enabled = True
    End Sub

    ''' <summary>
    ''' Upgrade Settings for preserving data when upgrading this application.
    ''' </summary>
    Sub UpgradeSettings()
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' The stored upgraded flag makes this run only while it is False; Upgrade copies the prior
        ' version's user settings, and the flag is saved as True so later starts skip it.
        If Not My.Settings.upgraded Then
            My.Settings.Upgrade()
            My.Settings.upgraded = True
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Initiate Settings
    ''' </summary>
    Sub InitSettings()
        If Not startPath Like "*Debug" Then On Error Resume Next

        With My.Settings
            ' Overwrites whatever temps held with the preset_renamers value and persists it at
            ' once.
            .temps = My.Settings.preset_renamers
            .Save()
        End With
    End Sub

    ''' <summary>
    ''' Check latest ver
    ''' </summary>
    ''' <param name="bground">The boolean optional flag to check latest version.
    ''' If the flag is set, no prompt when no new updates or network is down.</param>
    Sub CheckLatestVer(Optional ByVal bground As Boolean = False)
        Dim Remote_Source As String = String.Empty
        Dim wcl As WebClient = New WebClient
        Dim noNet As String = GetLangText("cannot_connect") & vbCrLf & vbCrLf &
            GetLangText("set_proxy")

        ' In background mode the news label is hidden first and shown again only when a different
        ' version is found.
        If bground Then
            Main.lNews.Visible = False
        End If

        Try
            Remote_Source = wcl.DownloadString(My.Settings.u_ver)

            ' A reply of 3 to 9 characters counts as a version string; anything else, such as an
            ' error page, is handled like a failed connection.
            If Remote_Source.Length > 2 AndAlso Remote_Source.Length < 10 Then
                ' Any reply that differs from MAIN_VER is reported as new; there is no numeric
                ' comparison, so "0.9" would also count.
                If Remote_Source <> MAIN_VER Then
                    If bground Then
                        Main.lNews.Text = GetLangText("new_ver") & "v" & Remote_Source
                        Main.lNews.Visible = True
                    Else
                        If MsgBox(
                            GetLangText("new_ver_found"),
                            MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.MsgBoxSetForeground) =
                            MsgBoxResult.Ok Then
                            OpenRes(My.Settings.u_updates)
                            OpenRes(My.Settings.u_installer)
                            ' After the update and installer resources are opened, the application
                            ' exits.
                            Application.Exit()
                        End If
                    End If
                Else
                    If Not bground Then
                        MsgBox(GetLangText("no_new_ver"), MsgBoxStyle.Information)
                    End If
                End If
            Else ' size error
                If Not bground Then
                    MsgBox(noNet, MsgBoxStyle.Exclamation)
                End If
            End If
        Catch ex As Exception
            If Not bground Then
                MsgBox(noNet, MsgBoxStyle.Exclamation)
            End If
        Finally
            ' Runs on success and on failure, so the client is released in both cases.
            wcl.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Reload Interfaces With Lang
    ''' </summary>
    Sub ReloadInterfacesWithLang()
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Disposing the forms and clearing the default instances makes them be built anew on next
        ' use, so they pick up the newly loaded language text.
        Renamer.Dispose()
        Renamer = Nothing
        About.Dispose()
        About = Nothing
        Main.LoadLangText()
    End Sub

    ''' <summary>
    ''' Size the intelligent size.
    ''' </summary>
    ''' <param name="originalSize">
    ''' The File Size in Bytes(Long).
    ''' </param>
    ''' <returns>The output File Size in Intelligent Size.</returns>
    ''' <remarks>Intelligent Mode is used.</remarks>
    Function IntelligentSize(originalSize As Long) As String
        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim tempSize As String = String.Empty

        ' Cases are tested from largest to smallest unit, so the first threshold a value reaches
        ' decides the unit; 2048 gives "2 KB", and 5242880 gives "5 MB".
        Select Case originalSize
            Case Is >= 1024 * 1024 * 1024 * 1024L
                tempSize = Format(originalSize / 1024 / 1024 / 1024 / 1024, "#,0.###") & " TB"
            Case Is >= 1024 * 1024 * 1024L
                tempSize = Format(originalSize / 1024 / 1024 / 1024, "#,0.##") & " GB"
            Case Is >= 1048576L ' 1024*1024
                tempSize = Format(originalSize / 1024 / 1024, "#,0.#") & " MB"
            Case Is >= 1024L
                tempSize = Format(originalSize / 1024, "#,0") & " KB"
            ' Exactly one byte takes the singular text; 0, negative values and 2 to 1023 take the
            ' plural.
            Case 1L
                tempSize = Format(originalSize, "#,0") & GetLangText("byte")
            Case Else
                tempSize = Format(originalSize, "#,0") & GetLangText("bytes")
        End Select

        IntelligentSize = tempSize
    End Function

    ''' <summary>
    ''' Has the ROM Resources
    ''' </summary>
    ''' <param name="res">the input file/folder paths</param>
    ''' <returns>
    ''' 0. False - Does not have ROM Resources
    ''' 1. True - Does have ROM Resources
    ''' </returns>
    Function HasROMResources(res As String) As Boolean
        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim filePath As String() = res.Split("|"c), romPath As String = String.Empty, _
            f As File, fld As Folder

        ' Each entry is tested as a file and then as a folder; paths that exist as neither are
        ' skipped, so an empty input returns False.
        For Each entry As String In filePath

            If FileIO.FileSystem.FileExists(entry) Then
                f = New FileSystemObjectClass().GetFile(entry)
                If f.Drive.DriveType = IWshRuntimeLibrary.DriveTypeConst.CDRom Then
                    romPath = entry
                    ' The first entry found on a CD-ROM drive stops the scan, and only that path
                    ' is shown in the warning.
                    GoTo HasROM
                End If
            End If

            If FileIO.FileSystem.DirectoryExists(entry) Then
                fld = New FileSystemObjectClass().GetFolder(entry)
                If fld.Drive.DriveType = IWshRuntimeLibrary.DriveTypeConst.CDRom Then
                    romPath = entry
                    GoTo HasROM
                End If
            End If
        Next entry

        Return False

HasROM:
        MsgBox(GetLangText("rom") & vbCrLf & romPath, MsgBoxStyle.Exclamation)

        Return True
    End Function

    ''' <summary>
    ''' Sub Routine to load the folder content
    ''' </summary>
    ''' <param name="path">the file path</param>
    Sub LoadSource(path As String)
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Other code can read loadingSource to tell that the list is being filled.
        loadingSource = True

        ' The list is cleared before the path check, so a missing folder leaves it empty.
        Main.tlvSource.Items.Clear()

        If Not FileIO.FileSystem.DirectoryExists(path) Then
            loadingSource = False
            Exit Sub
        End If

        Main.lCurrentPath.Text = GetLangText("curr_path") & path
        Main.lCurrentPath.Tag = path

        Dim srcFolder As Folder = New FileSystemObjectClass().GetFolder(path), _
            lvi As ListViewItem, ic As Icon,
            sorting As SortOrder = Main.tlvSource.Sorting,
            lsort As System.Collections.IComparer = Main.tlvSource.ListViewItemSorter

        With Main.tlvSource
            Main.ilSource.Images.Clear()
            ' Image 0 is the folder icon; file icons are appended after it, and each row uses the
            ' index of the icon just added.
            Main.ilSource.Images.Add(My.Resources.folder16_2)

            ' Detaching the sorter stops the list from re-sorting on every Add; the saved order
            ' and sorter are put back after filling.
            .ListViewItemSorter = Nothing

            ' Columns are name, size, type, modified date and created date; Tag holds the full
            ' path that later steps use.
            For Each srcFile As File In srcFolder.Files
                lvi = .Items.Add(srcFile.Name)
                lvi.SubItems.Add(IntelligentSize(CLng(srcFile.Size)))
                lvi.SubItems.Add(srcFile.Type)
                lvi.SubItems.Add(srcFile.DateLastModified.ToString)
                lvi.SubItems.Add(srcFile.DateCreated.ToString)
                lvi.Tag = srcFile.Path

                ic = TSSFL.Utility.TFile.GetSmallIcon(srcFile.Path)

                ' A file with no icon keeps the list's default image index.
                If ic IsNot Nothing Then
                    Main.ilSource.Images.Add(ic)
                    lvi.ImageIndex = Main.ilSource.Images.Count - 1
                End If
            Next srcFile

            For Each sb As Folder In srcFolder.SubFolders
                lvi = .Items.Add(sb.Name)
                ' Folders have no size, so that column stays empty.
                lvi.SubItems.Add(String.Empty)
                lvi.SubItems.Add(sb.Type)
                lvi.SubItems.Add(sb.DateLastModified.ToString)
                lvi.SubItems.Add(sb.DateCreated.ToString)
                lvi.Tag = sb.Path
                lvi.ImageIndex = 0
            Next sb

            .Sorting = sorting
            .ListViewItemSorter = lsort
        End With

        loadingSource = False
    End Sub

    ''' <summary>
    ''' Rename Resources
    ''' </summary>
    ''' <param name="res">the input file/folder paths</param>
    Sub RenameResources(res As String)
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Paths on a CD-ROM drive abort the whole rename after the warning that HasROMResources
        ' shows.
        If HasROMResources(res) Then Exit Sub

        Dim filePath As String() = res.Split("|"c),
            d As New Dictionary(Of Double, String), sd As SortedDictionary(Of Double, String),
            lvi As ListViewItem, key As Double, outputName As String = String.Empty,
            i, j As Integer

        ' Keys are path lengths, and a repeated length gets a fractional suffix: three paths of
        ' length 11 get keys 11, 11.1 and 11.2.
        For Each item In filePath
            If d.ContainsKey(item.Length) Then
                i = 1
                Do
                    j = item.Length
                    key = Val(j.ToString + "." + CStr(i))
                    If Not d.ContainsKey(key) Then
                        d.Add(key, item)
                        Exit Do
                    End If
                    i += 1
                Loop While i <= 10000
            Else
                d.Add(item.Length, item)
            End If
        Next item

        ' Utilizes the descending comparer.
        sd = New SortedDictionary(Of Double, String)(d, New DblDescComparer)

        ' With the descending comparer, rows are listed longest path first.
        With Renamer.tlvPreview
            .Items.Clear()
            For Each kvp As KeyValuePair(Of Double, String) In sd
                ' The part after the last separator is the name. The new-name column starts as a
                ' copy of it.
                outputName = IO.Path.GetFileName(kvp.Value)
                lvi = .Items.Add(outputName)
                lvi.SubItems.Add(outputName)
                lvi.Tag = kvp.Value
            Next kvp
        End With

        ' The dialog is modal; once it closes, the tree's AfterSelect handler is raised for the
        ' current node to refresh the main view.
        Renamer.ShowDialog()

        Main.tv_AfterSelect(Main, New TreeViewEventArgs(Main.tv.SelectedNode))
    End Sub

    Function InputTemplateName(defaultName As String,
                               action As String) As String

        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim input As String = String.Empty

        ' Asks again until the name is acceptable or empty; an empty or cancelled entry returns an
        ' empty string.
        Do
            input = InputBox(GetLangText("input_tmp_name"), , defaultName).Trim()

            If input.Length < 1 Then Exit Do

            ' A name holding "|" or ":" is refused with a message and asked again.
            If input.Contains("|") Then
                MsgBox(GetLangText("tmp_name"), vbInformation)
            ElseIf input.Contains(":") Then
                MsgBox(GetLangText("tmp_name1"), vbInformation)
            ElseIf input.ToLower = Renamer.cbTemplates.Text.ToLower AndAlso action = "R" Then
                input = ""
                Exit Do
            ElseIf Renamer.cbTemplates.FindStringExact(input) > -1 Then
                MsgBox(GetLangText("temp_exist"), vbInformation)
            Else
                Exit Do
            End If
        Loop

        Return input
    End Function

    Function GetCaseCodeByIndex(idx As Integer) As String
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Indexes 0 to 7 map to the case codes RenamePreview checks; any other index gives an
        ' empty string, which leaves case unchanged there, as "NO" does.
        GetCaseCodeByIndex = String.Empty
        Select Case idx
            Case 0
                GetCaseCodeByIndex = "NO"
            Case 1
                GetCaseCodeByIndex = "FIRST"
            Case 2
                GetCaseCodeByIndex = "LOWER_NAME"
            Case 3
                GetCaseCodeByIndex = "LOWER_EXT"
            Case 4
                GetCaseCodeByIndex = "LOWER_ALL"
            Case 5
                GetCaseCodeByIndex = "UPPER_NAME"
            Case 6
                GetCaseCodeByIndex = "UPPER_EXT"
            Case 7
                GetCaseCodeByIndex = "UPPER_ALL"
        End Select
    End Function

    Sub RenamePreview(pattern As String,
                      start As Integer,
                      caseOpt As String,
                      ByRef tlv As TSSFL.UIControl.TListView)
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim outputName As String = String.Empty,
            outputExt As String = String.Empty,
            idx As Integer

        ' idx counts rows in list order, so the first row gets start, the second start + 1, and so
        ' on.
        For Each lvi As ListViewItem In tlv.Items
            outputName = pattern.Trim()

            ' Digits
            outputName = outputName.Replace("#########", Format(start + idx, "000000000"))
            ' The longest run of "#" is replaced first so a shorter one cannot eat part of it;
            ' with start 1, "Photo_###" gives "Photo_001" on the first row and "Photo_003" on the
            ' third.
            outputName = outputName.Replace("########", Format(start + idx, "00000000"))
            outputName = outputName.Replace("#######", Format(start + idx, "0000000"))
            outputName = outputName.Replace("######", Format(start + idx, "000000"))
            outputName = outputName.Replace("#####", Format(start + idx, "00000"))
            outputName = outputName.Replace("####", Format(start + idx, "0000"))
            outputName = outputName.Replace("###", Format(start + idx, "000"))
            outputName = outputName.Replace("##", Format(start + idx, "00"))
            outputName = outputName.Replace("#", Format(start + idx, "0"))
            ' "*" stands for the original name without its extension. It is put in after the
            ' digits, so a "#" in the original name stays as it is.
            outputName = outputName.Replace("*", System.IO.Path.GetFileNameWithoutExtension(lvi.Text))

            ' A pattern that ends in an extension sets the new extension, for example "*.txt".
            ' Otherwise, and for a pattern with no ".", the original extension is kept.
            outputExt = String.Empty
            ' Whether a "." is present is checked on the pattern, not on the name after "*" was
            ' put in.
            If pattern.Contains(".") Then
                outputExt = System.IO.Path.GetExtension(outputName)
                outputName = System.IO.Path.GetFileNameWithoutExtension(outputName)
            End If

            ' An empty result here, for example from a pattern ending in ".", also falls back to
            ' the original extension.
            If outputExt.Length < 1 Then
                outputExt = System.IO.Path.GetExtension(lvi.Text)
            End If

            ' Case Check
            Select Case caseOpt
                Case "FIRST"
                    ' Capitalizes only the first character and lowers the rest, for example "MY
                    ' PHOTO" becomes "My photo", and lowers the extension too.
                    outputName = outputName.Substring(0, 1).ToUpper + outputName.Substring(1).ToLower
                    outputExt = outputExt.ToLower
                Case "LOWER_NAME"
                    outputName = outputName.ToLower
                Case "LOWER_EXT"
                    outputExt = outputExt.ToLower
                Case "LOWER_ALL"
                    outputName = outputName.ToLower
                    outputExt = outputExt.ToLower
                Case "UPPER_NAME"
                    outputName = outputName.ToUpper
                Case "UPPER_EXT"
                    outputExt = outputExt.ToUpper
                Case "UPPER_ALL"
                    outputName = outputName.ToUpper
                    outputExt = outputExt.ToUpper
            End Select

            ' Only the new-name column changes; column 0 still holds the original name.
            lvi.SubItems(1).Text = outputName + outputExt
            idx += 1
        Next lvi
    End Sub

    Sub CheckPattern(ByRef tbPattern As TextBox)
        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim pc As String = tbPattern.Text.Trim

        ' Checks for characters Windows forbids in file names; "*" and "#" stay allowed because
        ' the pattern uses them.
        If pc.Contains("\"c) OrElse pc.Contains("/"c) OrElse _
            pc.Contains(":"c) OrElse pc.Contains("?"c) OrElse _
            pc.Contains(""""c) OrElse tbPattern.Text.Contains("|"c) OrElse _
            pc.Contains("<"c) OrElse pc.Contains(">"c) Then
            MsgBox(GetLangText("invalid_char"), MsgBoxStyle.Information)
            ' All forbidden characters are removed at once, after a single message.
            tbPattern.Text = pc.Replace("\"c, "").Replace("/"c, "").Replace(":"c, "").Replace("?"c, "").Replace(""""c, "").Replace("|"c, "").Replace("<"c, "").Replace(">"c, "")
            pc = tbPattern.Text.Trim
        End If

        ' RenamePreview handles at most nine "#" in a row, so a run of ten is cut to nine.
        If pc.Contains("##########") Then
            MsgBox(GetLangText("sn_len"), MsgBoxStyle.Information)
            tbPattern.Text = pc.Replace("##########", "#########")
            pc = tbPattern.Text.Trim
        End If

        ' A pattern that starts with "." would name only an extension, so the dot is dropped:
        ' ".txt" becomes "txt".
        If pc.Length > 0 AndAlso pc.Substring(0, 1) = "."c Then
            MsgBox(GetLangText("only_extension"), MsgBoxStyle.Information)
            tbPattern.Text = pc.Substring(1)
        End If
    End Sub

    ' uri or path to file
    Sub OpenRes(uri As String)
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Quote characters are stripped and the value wrapped in quotes so explorer gets one
        ' argument, which it opens with the handler Windows associates with it.
        Shell("explorer " & ControlChars.Quote & Replace(uri, ControlChars.Quote, "") & ControlChars.Quote, AppWinStyle.NormalFocus)
    End Sub

End Module
