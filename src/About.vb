' About dialog that fills its captions and tooltips with language-specific text, opens web
' resources chosen by the language setting when a logo is clicked, and passes link clicks on to
' handlers in Main. Every method begins with the same guard: when the start path does not end in
' "Debug", runtime errors are skipped.
Imports System.Windows.Forms.LinkLabel
Imports System.Windows.Forms.LinkLabelLinkClickedEventArgs

Public Class About
    Private Sub Pictures_Click(sender As Object, e As EventArgs) Handles pbProdLogo.Click, pbCompLogo.Click
        ' Outside a start path ending in "Debug", any failing statement is skipped and execution
        ' continues with the next one.
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' Only the company logo matches by name, and it has five language variants; every other
        ' sender gets the home page, which has three.
        If (CType(sender, PictureBox).Name) = "pbCompLogo" Then
            Select Case My.Settings.lang
                Case "de"
                    SelfServices.OpenRes(My.Settings.u_company_de)
                Case "fr"
                    SelfServices.OpenRes(My.Settings.u_company_fr)
                Case "sc"
                    SelfServices.OpenRes(My.Settings.u_company_sc)
                Case "tc"
                    SelfServices.OpenRes(My.Settings.u_company_tc)
                Case Else
                    SelfServices.OpenRes(My.Settings.u_company)
            End Select
        Else
            Select Case My.Settings.lang
                Case "sc"
                    SelfServices.OpenRes(My.Settings.u_home_sc)
                Case "tc"
                    SelfServices.OpenRes(My.Settings.u_home_tc)
                Case Else
                    SelfServices.OpenRes(My.Settings.u_home)
            End Select
        End If
    End Sub
    Private Sub LoadLangText()
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        Me.Text = SelfServices.GetLangText("about") & "WinExt Bulk Renamer"

        lMember.Text = SelfServices.GetLangText("twes")
        VersionLabel.Text = SelfServices.GetLangText("version") & Declarer.MAIN_VER & " (" & SelfServices.GetLangText("build") & Declarer.BUILD_VER & ")"
        lCopyright.Text = SelfServices.GetLangText("copyright") & Declarer.COPYRIGHT & " ZaldaNor Software Limited. " & SelfServices.GetLangText("rights")
        HintToolTip.SetToolTip(pbCompLogo, SelfServices.GetLangText("comp_home"))
        HintToolTip.SetToolTip(pbProdLogo, SelfServices.GetLangText("prod_home"))

        ' The link's AccessibleDescription holds the text key, so each link label looks up its
        ' caption from its own property.
        llWinExt.Text = "# " & SelfServices.GetLangText(llWinExt.AccessibleDescription) & " #"
        llDonate.Text = "# " & SelfServices.GetLangText(llDonate.AccessibleDescription) & " #"

        ' Right-aligns the company logo with a 3-pixel margin, e.g. panel width 400 and logo width
        ' 100 give Left = 297.
        pbCompLogo.Left = MainPanel.Width - pbCompLogo.Width - 3
    End Sub

    ''' <summary>
    ''' LoadLangText must run after InitializeComponent, because the controls it sets do not exist
    ''' before that call.
    ''' </summary>
    Sub New()
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' 此設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        LoadLangText()
    End Sub

    Private Sub llWinExt_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llWinExt.LinkClicked
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' Calls Main's handler with this dialog as sender and empty event args.
        Main.lWinExt_Click(Me, New EventArgs)
    End Sub

    Private Sub llDonate_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llDonate.LinkClicked
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        Main.lDonate_Click(Me, New EventArgs)
    End Sub
End Class
