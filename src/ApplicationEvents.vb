Namespace My
    ''' <summary>
    ''' The start-up sets the start path, the settings and the language before the main form loads.
    ''' </summary>
    Partial Friend Class MyApplication
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' The program's folder, which holds langs\; trimmed, so "*Debug" still matches there.
            Declarer.startPath = System.AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar)
            SelfServices.UpgradeSettings()
            ' A first run has no templates yet, so it starts with the presets.
            If My.Settings.temps.Length < 1 Then SelfServices.InitSettings()
            If My.Settings.lang.Length < 1 Then My.Settings.lang = "en"
            ' The language file is loaded as cmsLangs_ItemClicked does on a switch.
            Declarer.LangDocument.Load(Declarer.startPath & "\langs\" & My.Settings.lang & ".xml")
            Declarer.LangRoot = Declarer.LangDocument.Item("LANG_TEXT")
        End Sub
    End Class
End Namespace
