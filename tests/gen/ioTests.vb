Imports Xunit
Imports gen.IO

Public Class ioTests
    Private ReadOnly root As String = IO.Path.Combine(IO.Path.GetTempPath(), "gen-io-" & Guid.NewGuid.ToString("N"))

    Private Sub Put(path As String, text As String)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.Combine(root, path)))
        IO.File.WriteAllText(IO.Path.Combine(root, path), text)
    End Sub

    <Fact>
    Sub ListsFilesByExtension()
        Put("db/a.xml", "") : Put("db/b.xml", "") : Put("db/c.del", "") : Put("db/sub/d.xml", "")
        Dim db = IO.Path.Combine(root, "db")
        Assert.Equal(2, ioFunc.GetDirectoryFileCount(db, "xml"))
        Assert.Equal({"a", "b"}, ioFunc.GetDirectoryFileName(db, "xml").OrderBy(Function(n) n))
        Assert.Equal(3, ioFunc.GetDirectoryFileName(db, "xml", Nothing, IO.SearchOption.AllDirectories, True).Count)
        Assert.Equal({"c"}, ioFunc.GetDirectoryFileName(db, "del", "*.del"))
        Assert.Empty(ioFunc.GetDirectoryFileName(IO.Path.Combine(root, "none"), "xml"))
    End Sub

    <Fact>
    Sub CopyFolderKeepsOrReplacesExistingFiles()
        Put("src/a.xml", "new") : Put("src/sub/b.xml", "new") : Put("dst/a.xml", "old")
        Dim src = IO.Path.Combine(root, "src"), dst = IO.Path.Combine(root, "dst")
        ioFunc.CopyFolder(src, dst, False)
        Assert.Equal("old", IO.File.ReadAllText(IO.Path.Combine(dst, "a.xml")))
        Assert.Equal("new", IO.File.ReadAllText(IO.Path.Combine(dst, "sub", "b.xml")))
        ioFunc.CopyFolder(src, dst, True)
        Assert.Equal("new", IO.File.ReadAllText(IO.Path.Combine(dst, "a.xml")))
    End Sub
End Class
