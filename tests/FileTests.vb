''' <summary>Jobs 4 to 6: one's own files, their status, and other users' files.</summary>
<Collection("stand-in")>
Public Class FileTests
    Private ReadOnly mr As MR

    Public Sub New(ByVal fixture As StandInFixture)
        mr = fixture.Client()
    End Sub

    <Fact>
    Public Sub OwnFilesAreStoredListedFetchedAndDeleted()
        ' b.sis is sent before a.sis, but the listing is a.sis first, because StandIn keeps each
        ' user's files in a SortedDictionary with ordinal order and joins the names with line
        ' feeds.
        Assert.Equal("OK", mr.MandaFile("anna", "pw", "b.sis", "1 2 3", "MR", "c"))
        Assert.Equal("OK", mr.MandaFile("anna", "pw", "a.sis", "4 5 6", "MR", "c"))
        Assert.Equal("a.sis" & vbLf & "b.sis", mr.GetUserFileList("anna", "pw", "MR", "c"))
        Assert.Equal("4 5 6", mr.GetUserFile("anna", "pw", "a.sis", "MR", "c"))
        Assert.Equal("True", mr.EsisteUserFile("anna", "pw", "a.sis", "MR", "c"))
        ' Deleting removes only that name, and b.sis stays listed.
        Assert.Equal("OK", mr.DeleteUserFile("anna", "pw", "a.sis", "MR", "c"))
        Assert.Equal("False", mr.EsisteUserFile("anna", "pw", "a.sis", "MR", "c"))
        Assert.Equal("b.sis", mr.GetUserFileList("anna", "pw", "MR", "c"))
    End Sub

    <Fact>
    Public Sub AMissingFileIsReportedNotFaulted()
        Assert.Equal("KO", mr.DeleteUserFile("anna", "pw", "none.sis", "MR", "c"))
        ' For a missing file, StandIn's Dispatch returns Nothing and Answer writes no Result
        ' element, which this test expects to come back as Nothing, while the other operations
        ' answer "KO".
        Assert.Null(mr.GetUserFile("anna", "pw", "none.sis", "MR", "c"))
        Assert.Equal("KO", mr.GetUserFileStatus("anna", "pw", "none.sis", "MR", "c"))
        Assert.Equal("KO", mr.SetUserFileStatus("anna", "pw", "none.sis", "chiuso", "MR", "c"))
    End Sub

    <Fact>
    Public Sub StatusStartsEmptyAndIsKeptPerFile()
        mr.MandaFile("carla", "pw", "x.sis", "1", "MR", "c")
        mr.MandaFile("carla", "pw", "y.sis", "2", "MR", "c")
        ' MandaFile stores a new file with Status "", so an existing file with no status reads ""
        ' and a missing one reads "KO".
        Assert.Equal("", mr.GetUserFileStatus("carla", "pw", "x.sis", "MR", "c"))
        Assert.Equal("OK", mr.SetUserFileStatus("carla", "pw", "x.sis", "chiuso", "MR", "c"))
        Assert.Equal("chiuso", mr.GetUserFileStatus("carla", "pw", "x.sis", "MR", "c"))
        Assert.Equal("", mr.GetUserFileStatus("carla", "pw", "y.sis", "MR", "c"))
    End Sub

    <Fact>
    Public Sub CommunityListsEveryOtherUsersFiles()
        mr.MandaFile("zeno", "pw", "z1.sis", "7 8 9", "MR", "c")
        mr.MandaFile("yuri", "pw", "y1.sis", "1 1 1", "MR", "c")
        ' Other tests in the collection may add users too, so the test checks membership and order
        ' rather than the whole list. Each line is owner;name, the asking user's own files are
        ' skipped, and the lines are sorted ordinally.
        Dim lines() As String = mr.GetCommunityFileList("zeno", "pw", "MR", "c").Split(ControlChars.Lf)
        Assert.Contains("yuri;y1.sis", lines)
        Assert.DoesNotContain("zeno;z1.sis", lines)
        Assert.Equal(lines.OrderBy(Function(l) l, StringComparer.Ordinal), lines)
        ' GetCommunityFile looks the file up by the owner given third ("zeno"); the asking user's
        ' name does not affect the lookup.
        Assert.Equal("7 8 9", mr.GetCommunityFile("yuri", "pw", "zeno", "z1.sis", "MR", "c"))
    End Sub
End Class
