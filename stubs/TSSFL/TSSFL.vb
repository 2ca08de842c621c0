' Stand-in for the maker's control and utility library (TSSFL), which cannot be had here: only the
' members the program calls, doing their work over Windows Forms, System.Drawing and System.IO.
Namespace TSSFL.UIControl

    ''' <summary>The list view the program's forms use.</summary>
    Public Class TListView
        Inherits ListView

        ''' <summary>
        ''' Finds nothing in an empty list, as Windows does; Mono's ListView throws there instead.
        ''' </summary>
        Public Shadows Function FindItemWithText(text As String, includeSubItemsInSearch As Boolean, startIndex As Integer, isPrefixSearch As Boolean) As ListViewItem
            If Items.Count = 0 Then Return Nothing
            Return MyBase.FindItemWithText(text, includeSubItemsInSearch, startIndex, isPrefixSearch)
        End Function

        ''' <summary>
        ''' Brings the item into view. Mono scrolls it to the top even where the whole list fits,
        ''' hiding the items above it with no scroll bar; Windows leaves such a list as it is.
        ''' </summary>
        Public Shadows Property TopItem As ListViewItem
            Get
                Return MyBase.TopItem
            End Get
            Set(value As ListViewItem)
                value.EnsureVisible()
            End Set
        End Property
    End Class

End Namespace

Namespace TSSFL.Utility

    Public Class TFile

        ''' <summary>The file's associated icon at 16×16, Nothing when none can be read.</summary>
        Public Shared Function GetSmallIcon(path As String) As Icon
            Try
                Using ic As Icon = Icon.ExtractAssociatedIcon(path)
                    Return New Icon(ic, 16, 16)
                End Using
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>Opens the file or folder through the shell: explorer with the quoted path.</summary>
        Public Shared Sub ExecFileFolder(path As String)
            Process.Start(New ProcessStartInfo("explorer", """" & path.Replace("""", "") & """") With {.UseShellExecute = False})
        End Sub

        ''' <summary>
        ''' Plain stand-in for the Windows Properties sheet: a message owned by the given window with
        ''' the item's path, type, size and dates.
        ''' </summary>
        Public Shared Sub ShowProperty(handle As IntPtr, path As String)
            Dim info As IO.FileSystemInfo, text As String
            If IO.Directory.Exists(path) Then
                info = New IO.DirectoryInfo(path)
                text = "Type: Folder"
            Else
                info = New IO.FileInfo(path)
                text = "Type: File" & vbCrLf & "Size: " & DirectCast(info, IO.FileInfo).Length.ToString("#,0") & " bytes"
            End If
            text = "Path: " & info.FullName & vbCrLf & text & vbCrLf &
                "Modified: " & info.LastWriteTime.ToString() & vbCrLf & "Created: " & info.CreationTime.ToString()
            MessageBox.Show(Control.FromHandle(handle), text, info.Name, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

    End Class

End Namespace

Namespace TSSFL

    Public Class General

        ''' <summary>True when value equals one of the candidates.</summary>
        Public Shared Function InStrings(value As String, ParamArray candidates() As String) As Boolean
            Return Array.IndexOf(candidates, value) >= 0
        End Function

    End Class

End Namespace
