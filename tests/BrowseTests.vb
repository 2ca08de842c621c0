<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>J2: browsing a folder fills the source list.</summary>
Public Class BrowseTests
    <Fact>
    Public Sub LoadSourceListsFilesAndSubfolders()
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(dir, "sub"))
        File.WriteAllBytes(Path.Combine(dir, "a.txt"), New Byte(1999) {})

        SelfServices.LoadSource(dir)

        Dim items = My.Forms.Main.tlvSource.Items
        Assert.Equal(2, items.Count)
        Assert.Equal("a.txt", items(0).Text)
        Assert.Equal(SelfServices.IntelligentSize(2000), items(0).SubItems(1).Text)
        Assert.Equal(Path.Combine(dir, "a.txt"), items(0).Tag)
        Assert.Equal("sub", items(1).Text)
        Assert.Equal(Path.Combine(dir, "sub"), items(1).Tag)
        Assert.Equal(dir, My.Forms.Main.lCurrentPath.Tag)
    End Sub
End Class
