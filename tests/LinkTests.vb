''' <summary>Links, the help menu and the About box open their pages through the shell.</summary>
Public Class LinkTests
    Private Shared Function Sorted(ParamArray pages() As String) As String()
        ' Opened returns paths in the order they were logged, so both sides are sorted and only
        ' the set of pages is compared.
        Return pages.OrderBy(Function(p) p).ToArray()
    End Function

    <Fact>
    Public Sub LinksAndHelpMenuOpenThePageOfTheStoredLanguage()
        StartTests.StartInEnglish()
        Dim main As Main = My.Forms.Main
        ' lang becomes de only after the start-up. The links then follow the stored setting: the
        ' _de address where one exists (company, free, we) and the shared one for the others.
        My.Settings.lang = "de"
        Try
            Dim opened = Dialogs.Opened(
                Sub()
                    StartTests.Handle(main, "Labels_Click", main.lCompLogo, EventArgs.Empty)
                    StartTests.Handle(main, "Labels_Click", main.lFB, EventArgs.Empty)
                    StartTests.Handle(main, "cmsHelp_ItemClicked", main.cmsHelp, New ToolStripItemClickedEventArgs(main.tsmiFree))
                    StartTests.Handle(main, "Me_KeyUp", main, New KeyEventArgs(Keys.F1))
                    ' These two handlers can be reached from the test, so they are called directly
                    ' instead of through Handle.
                    main.lWinExt_Click(main, EventArgs.Empty)
                    main.lDonate_Click(main, EventArgs.Empty)
                End Sub, 6)

            With My.Settings
                Assert.Equal(Sorted(.u_company_de, .u_facebook, .u_free_de, .u_usage, .u_we_de, .u_pp), opened.OrderBy(Function(p) p))
            End With
        Finally
            My.Settings.lang = "en"
        End Try
    End Sub

    <Fact>
    Public Sub AboutBoxShowsVersionAndTextsAndOpensItsPages()
        StartTests.StartInEnglish()
        ' This is a new About box, not My.Forms' default instance; with lang at en its texts are
        ' the English ones.
        Dim about As New About()

        Assert.Equal("Version 1.0 (Build 011)", about.VersionLabel.Text)
        Assert.StartsWith("Copyright © 2018-2020 ", about.lCopyright.Text)
        Assert.EndsWith(" All rights reserved.", about.lCopyright.Text)
        Assert.Equal("# Donate to this 100% free software! #", about.llDonate.Text)

        Dim opened = Dialogs.Opened(
            Sub()
                StartTests.Handle(about, "Pictures_Click", about.pbProdLogo, EventArgs.Empty)
                StartTests.Handle(about, "Pictures_Click", about.pbCompLogo, EventArgs.Empty)
                ' Handle passes Nothing as the event arguments, so the link handlers must not read
                ' e.
                StartTests.Handle(about, "llWinExt_LinkClicked", about.llWinExt, Nothing)
                StartTests.Handle(about, "llDonate_LinkClicked", about.llDonate, Nothing)
            End Sub, 4)

        With My.Settings
            ' With lang at en, the About box's four pages are the ones without a language suffix.
            Assert.Equal(Sorted(.u_home, .u_company, .u_we, .u_pp), opened.OrderBy(Function(p) p))
        End With
    End Sub
End Class
