' Edits named rename templates and applies them to the files and directories shown in a preview
' list. Templates live in one setting string, My.Settings.temps, as "|"-separated
' name:pattern:start:casecode records. Choosing a template fills the pattern, start and case
' controls. Any later edit to those controls rewrites that template's record, saves the settings
' and rebuilds the preview through SelfServices.RenamePreview. The _loading flag stops that
' rewrite while the template list is being filled, and the OK button renames each previewed item
' on disk and carries the new paths into Main.tlvTarget and the preview.
Imports System.IO

Public Class Renamer
    ''' <summary>
    ''' Shared handler for the pattern, start and case controls. When startPath does not end in
    ''' "debug" (any letter case), On Error Resume Next skips failing statements instead of raising
    ''' them; the other handlers use the same switch.
    ''' </summary>
    Private Sub SettingsChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCase.SelectedIndexChanged, nudStart.ValueChanged, tbPattern.TextChanged
        If Not Strings.LCase(Declarer.startPath) Like "*debug" Then On Error Resume Next
        ' Returns early during Me_Load, so controls filled from the first template do not trigger
        ' a rewrite of temps midway through loading.
        If _loading = True Then Exit Sub
        If CType(sender, Control).Name = "tbPattern" Then SelfServices.CheckPattern(tbPattern)

        ' Finds the stored record whose name, the text before its first ':', equals the selected
        ' template; current stays empty when no name matches.
        Dim records() As String = Split(My.Settings.temps, "|")
        Dim current As String = String.Empty
        For Each temp As String In records
            If temp.Length > 0 Then
                If cbTemplates.Text = temp.Split(":")(0) Then
                    current = temp
                    Exit For
                End If
            End If
        Next
        ' temps holds "|"-separated records of name:pattern:start:casecode. The current record,
        ' matched whole between its separators, is replaced by the values now shown in the controls.
        My.Settings.temps = My.Settings.temps.Replace("|" & current & "|", "|" & cbTemplates.Text & ":" & tbPattern.Text.Trim & ":" & nudStart.Value & ":" & SelfServices.GetCaseCodeByIndex(cbCase.SelectedIndex) & "|")
        My.Settings.Save()
        ' The preview is rebuilt from the control values, which are now also the saved ones.
        SelfServices.RenamePreview(tbPattern.Text, nudStart.Value, SelfServices.GetCaseCodeByIndex(cbCase.SelectedIndex), tlvPreview)
    End Sub
    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not Strings.LCase(startPath) Like "*debug" Then On Error Resume Next
        LoadLangText()
        ' Load template
        _loading = True
        cbTemplates.Items.Clear()
        Dim records() As String = Split(My.Settings.temps, "|")
        For Each temp As String In records
            ' Empty pieces, such as the one after a record's trailing '|', are skipped.
            If temp.Length > 0 Then cbTemplates.Items.Add(temp.Split(":")(0))
        Next
        If cbTemplates.Items.Count > 0 Then cbTemplates.SelectedIndex = 0
        _loading = False

        ' Create preview list
        SelfServices.RenamePreview(tbPattern.Text, nudStart.Value, SelfServices.GetCaseCodeByIndex(cbCase.SelectedIndex), tlvPreview)
    End Sub
    ''' <summary>
    ''' True only while Me_Load fills cbTemplates; read by SettingsChanged.
    ''' </summary>
    Private _loading As Boolean
    Private Sub cbTemplates_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTemplates.SelectedIndexChanged
        If Not Strings.LCase(startPath) Like "*debug" Then On Error Resume Next
        Dim records() As String = Split(My.Settings.temps, "|")
        Dim temp() As String
        For Each temp_s As String In records
            temp = temp_s.Split(":")
            ' After the split, temp(0) is the name and fields 1 to 3 are the pattern, start number
            ' and case code, in the order SettingsChanged writes them.
            If temp(0) = cbTemplates.Text Then
                tbPattern.Text = temp(1)
                nudStart.Value = CDec(temp(2))
                ' Each code selects the cbCase position of the matching item added in
                ' LoadLangText; an unknown code leaves the case selection unchanged.
                Select Case temp(3)
                    Case "NO" : cbCase.SelectedIndex = 0
                    Case "FIRST" : cbCase.SelectedIndex = 1
                    Case "LOWER_NAME" : cbCase.SelectedIndex = 2
                    Case "LOWER_EXT" : cbCase.SelectedIndex = 3
                    Case "LOWER_ALL" : cbCase.SelectedIndex = 4
                    Case "UPPER_NAME" : cbCase.SelectedIndex = 5
                    Case "UPPER_EXT" : cbCase.SelectedIndex = 6
                    Case "UPPER_ALL" : cbCase.SelectedIndex = 7
                End Select
            End If
        Next
    End Sub
    Private Sub Buttons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles bAdd.Click, bRemove.Click, bRename.Click, bReset.Click, bOK.Click
        Dim message As String = String.Empty ' For any purposes
        Select Case CType(sender, Control).Name
            Case "bAdd"
                message = SelfServices.InputTemplateName(SelfServices.GetLangText("my_temp"), "N")
                If message.Length < 1 Then Exit Select
                ' No stored record has the new name yet, so selecting it loads nothing and the
                ' controls are set to defaults here.
                cbTemplates.SelectedIndex = cbTemplates.Items.Add(message)
                tbPattern.Text = SelfServices.GetLangText("nn1") & "_##"
                nudStart.Value = 1
                cbCase.SelectedIndex = 0
                ' The new record ends with '|', which gives later Replace calls a separator to
                ' match against.
                My.Settings.temps &= message & ":" & tbPattern.Text & ":" & nudStart.Value & ":" & SelfServices.GetCaseCodeByIndex(cbCase.SelectedIndex) & "|"
                My.Settings.Save()
            Case "bRemove"
                ' At least one template must remain.
                If cbTemplates.Items.Count < 2 Then
                    MsgBox(SelfServices.GetLangText("keep_temp"), MsgBoxStyle.Information)
                Else
                    If MsgBox(SelfServices.GetLangText("ask_remove_temp") & vbNewLine & cbTemplates.Text, MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then
                        ' The record is rebuilt from the controls and removed along with its
                        ' leading '|', leaving its trailing '|' as the separator before the next
                        ' record. The match works only while the controls equal the stored values,
                        ' which SettingsChanged keeps in step.
                        My.Settings.temps = My.Settings.temps.Replace("|" & cbTemplates.Text & ":" & tbPattern.Text.Trim & ":" & nudStart.Value & ":" & _
                        SelfServices.GetCaseCodeByIndex(cbCase.SelectedIndex), "")
                        My.Settings.Save()
                        cbTemplates.Items.Remove(cbTemplates.Text)
                        cbTemplates.SelectedIndex = 0
                    End If
                End If
            Case "bRename"
                message = SelfServices.InputTemplateName(cbTemplates.Text, "R")
                If message.Length < 1 Then Exit Select
                ' Only the name part changes; the leading '|' ties the match to the start of a
                ' whole record.
                My.Settings.temps = My.Settings.temps.Replace("|" & cbTemplates.Text & ":" & tbPattern.Text.Trim & ":" & nudStart.Value & ":" & _
                        SelfServices.GetCaseCodeByIndex(cbCase.SelectedIndex), "|" & message & ":" & tbPattern.Text.Trim & ":" & nudStart.Value & ":" & _
                        SelfServices.GetCaseCodeByIndex(cbCase.SelectedIndex))
                My.Settings.Save()
                cbTemplates.Items(cbTemplates.SelectedIndex) = message
            Case "bReset"
                If MsgBox(SelfServices.GetLangText("reset_temp"), MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then
                    ' Replaces every template with preset_renamers, then reruns Me_Load to rebuild
                    ' the list, the controls and the preview.
                    My.Settings.temps = My.Settings.preset_renamers
                    My.Settings.Save()
                    Me_Load(Me, New System.EventArgs)
                End If
            Case "bOK"
                If MsgBox(SelfServices.GetLangText("do_rename"), MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then
                    message = tbPattern.Text.Trim
                    If message.Length < 1 Then
                        MsgBox(SelfServices.GetLangText("input_pattern"), MsgBoxStyle.Information)
                        Exit Sub
                    End If
                    ' OrElse short-circuits, so the extension question is asked only when a '.'
                    ' appears before the end. For example, 'photo_##.jpg' asks, while 'photo_##'
                    ' and 'photo_##.' go straight on.
                    If message.Substring(message.Length - 1) = "." OrElse Not message.Contains(".") OrElse _
                    MsgBox(SelfServices.GetLangText("change_ext"), MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then

                        ' A bare '*' or '*.' with no case change would leave every name as it is,
                        ' so nothing is renamed.
                        If (message = "*" OrElse message = "*.") AndAlso cbCase.SelectedIndex = 0 Then
                            MsgBox(SelfServices.GetLangText("no_change1"), MsgBoxStyle.Information)
                            tbPattern.Select()
                            Exit Sub
                        End If

                        ' Rename
                        Dim errors As New List(Of String)
                        Dim current_dir As String = String.Empty
                        ' Each preview item holds the current full path in Tag and the proposed
                        ' name in SubItems(1); items whose path no longer exists are passed over.
                        For Each lvi As ListViewItem In tlvPreview.Items
                            ' Check whether if the file/directory exists
                            If FileIO.FileSystem.FileExists(lvi.Tag.ToString) OrElse FileIO.FileSystem.DirectoryExists(lvi.Tag.ToString) Then
                                ' Get directory
                                current_dir = Path.GetDirectoryName(lvi.Tag.ToString)
                                ' GetDirectoryName gives no trailing separator except at a root
                                ' such as 'C:\', so one is added only when it is missing.
                                If Strings.Right(current_dir, 1) <> Path.DirectorySeparatorChar Then current_dir &= Path.DirectorySeparatorChar
                                ' Rename the file/directory
                                Try
                                    ' Rename is the Visual Basic runtime rename for files and
                                    ' directories; it throws on failure, and the Catch below
                                    ' records the item.
                                    Rename(lvi.Tag.ToString, current_dir & lvi.SubItems(1).Text)
                                    ' Rename in tlvTarget list
                                    Dim ss As ListViewItem = Main.tlvTarget.FindItemWithText(lvi.Tag.ToString, False, 0, False)
                                    ss.Text = current_dir & lvi.SubItems(1).Text
                                    ' Rename in tlvPreview
                                    lvi.Tag = current_dir & lvi.SubItems(1).Text
                                    lvi.Text = lvi.SubItems(1).Text
                                Catch ex As Exception
                                    ' When Rename fails, Tag still holds the old path, so the
                                    ' error message lists the original location.
                                    errors.Add(lvi.Tag.ToString)
                                End Try
                            End If
                        Next
                        ' Re-check
                        SelfServices.RenamePreview(tbPattern.Text, nudStart.Value, SelfServices.GetCaseCodeByIndex(cbCase.SelectedIndex), tlvPreview)

                        If errors.Count > 0 Then
                            message = ""
                            For Each errormes As String In errors
                                message &= errormes & vbNewLine
                            Next
                            MsgBox(message & "--------------------------------------------------------------" & vbNewLine & SelfServices.GetLangText("cannot_rename1") & vbNewLine & "--------------------------------------------------------------" & _
                                   vbNewLine & SelfServices.GetLangText("copy_info1"), MsgBoxStyle.Information)
                        Else
                            MsgBox(SelfServices.GetLangText("renamed_succ"), MsgBoxStyle.Information)
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub LoadLangText()
        If Not Strings.LCase(startPath) Like "*debug" Then On Error Resume Next
        ' Visible texts come from language keys stored in AccessibleDescription and tooltips from
        ' keys in AccessibleName; only direct children of the form are visited.
        Me.Text = SelfServices.GetLangText(Me.AccessibleDescription)
        For Each ctrl As Control In Me.Controls
            If ctrl.AccessibleDescription IsNot Nothing AndAlso ctrl.AccessibleDescription.Length > 0 Then ctrl.Text = SelfServices.GetLangText(ctrl.AccessibleDescription)
            If ctrl.AccessibleName IsNot Nothing AndAlso ctrl.AccessibleName.Length > 0 Then tt.SetToolTip(ctrl, SelfServices.GetLangText(ctrl.AccessibleName))
        Next
        ' Item order must match the code mapping in cbTemplates_SelectedIndexChanged, with "NO" at
        ' index 0 through "UPPER_ALL" at index 7.
        With Me.cbCase.Items
            .Clear()
            .Add(GetLangText("no_change"))
            .Add(GetLangText("upper_first"))
            .Add(GetLangText("filename_lower"))
            .Add(GetLangText("ext_lower"))
            .Add(GetLangText("both_lower"))
            .Add(GetLangText("filename_upper"))
            .Add(GetLangText("ext_upper"))
            .Add(GetLangText("both_upper"))
        End With
        Me.chCurrentName.Text = GetLangText("curr_name")
        Me.chNewName.Text = GetLangText("nn")

        ' Rearrange label control
        Dim i As Integer = lTemp.Width
        ' i ends as the widest label width plus BaseSpacing. Labels are right-aligned to i, and
        ' the inputs start BaseSpacing further on. With widths 40, 65, 50 and 30 and a spacing of
        ' 6, i is 71, lPattern.Left is 6, lTemp.Left is 31 and the inputs start at 77.
        If lPattern.Width > i Then i = lPattern.Width
        If lStart.Width > i Then i = lStart.Width
        If lCase.Width > i Then i = lCase.Width
        i += BaseSpacing
        lTemp.Left = i - lTemp.Width
        lPattern.Left = i - lPattern.Width
        lStart.Left = i - lStart.Width
        lCase.Left = i - lCase.Width
        Me.cbTemplates.Left = i + BaseSpacing
        Me.tbPattern.Left = Me.cbTemplates.Left
        Me.nudStart.Left = Me.cbTemplates.Left
        Me.cbCase.Left = Me.cbTemplates.Left

        ' Inputs stretch to BaseSpacing short of bAdd or of the preview list; cbCase takes
        ' nudStart's width because both share the same Left.
        cbTemplates.Width = bAdd.Left - BaseSpacing - cbTemplates.Left
        tbPattern.Width = tlvPreview.Left - BaseSpacing - tbPattern.Left
        nudStart.Width = tlvPreview.Left - BaseSpacing - nudStart.Left
        cbCase.Width = nudStart.Width
    End Sub
End Class
