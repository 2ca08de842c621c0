Imports System.Reflection

''' <summary>The start-up sets the language and the first run's templates.</summary>
Public Class StartTests
    ''' <summary>Runs the program's own start-up handler, as My.Application does before the main form.</summary>
    Friend Shared Sub StartUp()
        Handle(My.Application, "MyApplication_Startup", Nothing, Nothing)
    End Sub

    Friend Shared Sub StartInEnglish()
        My.Settings.lang = "en"
        StartUp()
    End Sub

    ''' <summary>Starts in English and shows the main window.</summary>
    Friend Shared Function ShownMain() As Main
        StartInEnglish()
        My.Forms.Main.Show()
        Return My.Forms.Main
    End Function

    ''' <summary>Runs a main-window command as its button does.</summary>
    Friend Shared Sub Command(button As Control)
        Handle(My.Forms.Main, "Commands", button, EventArgs.Empty)
    End Sub

    ''' <summary>Adds a resource to the target list manually, as typed into the input box.</summary>
    Friend Shared Sub AddResource(resource As String)
        Dialogs.Answer(Sub() Command(My.Forms.Main.bAdd), "=" & resource)
    End Sub

    ''' <summary>Calls a private event handler as its event would.</summary>
    Friend Shared Sub Handle(target As Object, handler As String, sender As Object, e As EventArgs)
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).
            Invoke(target, New Object() {sender, e})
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
