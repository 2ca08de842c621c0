Imports System.Xml

''' <summary>The language menu and the language files.</summary>
Public Class LanguageTests
    Private Shared Sub Choose(name As String)
        ' The handler is called through reflection with a click on the menu item whose text is the
        ' language's own name.
        StartTests.Handle(My.Forms.Main, "cmsLangs_ItemClicked", My.Forms.Main.cmsLangs, New ToolStripItemClickedEventArgs(LangItem(name)))
    End Sub

    Private Shared Function LangItem(name As String) As ToolStripMenuItem
        Return My.Forms.Main.cmsLangs.Items.OfType(Of ToolStripMenuItem)().First(Function(i) i.Text = name)
    End Function

    <Fact>
    Public Sub ChoosingDeutschStoresItAndRelabelsTheMainWindow()
        StartTests.StartInEnglish()
        ' StartInEnglish stores en and runs the start-up, and LoadLangText relabels the window, so
        ' the checks start from English texts.
        My.Forms.Main.LoadLangText()
        Try
            Choose("Deutsch")

            Assert.Equal("de", My.Settings.lang)
            Assert.Equal("Alle markieren", My.Forms.Main.tsmiAll.Text)
            Assert.Equal("Version 1.0 (Build 011)", My.Forms.Main.lVer.Text)
            Assert.True(LangItem("Deutsch").Checked)
            Assert.False(LangItem("English").Checked)
        Finally
            ' Switching back in Finally keeps later tests, which share My.Settings and the main
            ' form, in English even when an assert fails.
            Choose("English")
        End Try
        Assert.Equal("Check all", My.Forms.Main.tsmiAll.Text)
    End Sub

    <Fact>
    Public Sub EveryLanguageFileHoldsEveryEnglishKey()
        Dim dir As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "langs")
        ' The keys are the element names under en.xml's root. A file that lacks one makes root(k)
        ' Nothing, and the test then fails with an exception rather than a plain assert.
        Dim keys = XDocument.Load(Path.Combine(dir, "en.xml")).Root.Elements().Select(Function(e) e.Name.LocalName).ToList()
        For Each code In {"de", "es", "fr", "it", "nl", "pl", "pt_br", "sl", "tr", "ru", "ar", "ko", "sc", "tc"}
            Dim doc As New XmlDocument()
            doc.Load(Path.Combine(dir, code & ".xml"))
            Dim root As XmlElement = doc.Item("LANG_TEXT")
            Assert.All(keys, Sub(k) Assert.NotEqual("", root(k).GetAttribute("text")))
        Next
    End Sub
End Class
