Imports System.IO
Imports System.Windows.Forms
Imports Auxpecker
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class FileSystemTests

    ''' <summary>
    ''' Each call makes a new folder with a random name under the temp path, so a test that lists it
    ''' sees only the entries it created.
    ''' </summary>
    Private Shared Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Function

    <Fact>
    Public Sub GetDirectoriesListsFolderNamesWithATrailingNothing()
        Dim root As String = NewFolder()
        Directory.CreateDirectory(Path.Combine(root, "Nuts"))
        Directory.CreateDirectory(Path.Combine(root, "Bolts"))
        Dim dirs As String() = New FileSystem().GetDirectories(root)
        Assert.Equal(3, dirs.Length)
        ' The two names are sorted before comparing, so the test does not rely on the listing's
        ' order; the third slot is checked on its own below.
        Assert.Equal({"Bolts", "Nuts"}, dirs.Take(2).OrderBy(Function(d) d))
        Assert.Null(dirs(2))
    End Sub

    <Fact>
    Public Sub GetDirectoriesOnAnEmptyPathRaisesError101AndReturnsNothing()
        Dim fs As New FileSystem
        Dim number As Long
        ' The handler keeps the number raised through clsError; if no error is raised it stays 0
        ' and the check below fails.
        AddHandler fs.clsError, Sub(n, description) number = n
        Assert.Null(fs.GetDirectories(String.Empty))
        Assert.Equal(101, number)
    End Sub

    <Fact>
    Public Sub ListFoldersFilesShowsSizesInKBAndFiltersByExtension()
        Dim root As String = NewFolder()
        File.WriteAllBytes(Path.Combine(root, "half.txt"), New Byte(1535) {})
        File.WriteAllBytes(Path.Combine(root, "empty.txt"), New Byte() {})
        File.WriteAllBytes(Path.Combine(root, "part.png"), New Byte(4095) {})
        Dim list As New ListView
        Call New FileSystem().ListFoldersFiles(root, list, ".txt")
        Dim sizes = list.Items.Cast(Of ListViewItem).ToDictionary(Function(i) i.Text, Function(i) i.SubItems(1).Text)
        Assert.Equal(2, sizes.Count)
        ' 1536 bytes, one and a half KB, must show as 2 Кб and the zero-byte file as 1 Кб; the
        ' ".txt" filter leaves part.png out, so there are two rows.
        Assert.Equal("2 Кб", sizes("half.txt"))
        Assert.Equal("1 Кб", sizes("empty.txt"))
    End Sub

    <Fact>
    Public Sub GetLogicalDrivesListsTheDrivesWithATrailingNothing()
        ' The drives must come in the order Directory.GetLogicalDrives gives, followed by one
        ' Nothing.
        Assert.Equal(Directory.GetLogicalDrives().Concat({Nothing}), New FileSystem().GetLogicalDrives())
    End Sub

End Class
