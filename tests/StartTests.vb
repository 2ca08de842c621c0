Imports System.Reflection

''' <summary>J1: the start-up sets the language and the first run's templates.</summary>
Public Class StartTests
    ''' <summary>Runs the program's own start-up handler, as My.Application does before the main form.</summary>
    Friend Shared Sub StartUp()
        GetType(My.MyApplication).GetMethod("MyApplication_Startup", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(My.Application, New Object() {Nothing, Nothing})
    End Sub

    <Fact>
    Public Sub StartUpShowsEnglishAndFillsPresetTemplates()
        My.Settings.temps = ""
        My.Settings.lang = ""

        StartUp()
        My.Forms.Main.Show()

        Assert.Equal("Version 1.0 (Build 011)", My.Forms.Main.lVer.Text)
        Assert.Equal("Checks items by finding.", My.Forms.Main.tt.GetToolTip(My.Forms.Main.bFind))
        Assert.Equal(My.Settings.preset_renamers, My.Settings.temps)
        Assert.Equal("en", My.Settings.lang)
    End Sub
End Class
