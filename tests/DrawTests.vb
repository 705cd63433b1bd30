''' <summary>Jobs 7 to 10: Win for Life, SuperEnalotto, Lotto and 10eLotto draws, and update info.</summary>
<Collection("stand-in")>
Public Class DrawTests
    Private ReadOnly mr As MR

    Public Sub New(ByVal fixture As StandInFixture)
        mr = fixture.Client()
    End Sub

    Private Sub AddWinForLife(ByVal anno As Integer, ByVal conc As Integer, ByVal data As String, ByVal first As Integer)
        ' Per the expected strings below, ora is 9, first to first+9 are the ten numbers and 11 is
        ' NUMERONE; the remaining arguments do not appear in GetCombinazioni's lines.
        mr.AggiungiConcorso(anno, conc, data, 9, first, first + 1, first + 2, first + 3, first + 4, first + 5, first + 6, first + 7, first + 8, first + 9, 11, 1, 0, 0, 0, 0, 0, 0, 0, 1000)
    End Sub

    <Fact>
    Public Sub WinForLifeDrawsAreAddedVerifiedAndFetchedInOrder()
        ' The draws are added out of order. StandIn keys them by the (anno, conc) tuple in a
        ' SortedDictionary, so they come back sorted by year, then by draw number.
        AddWinForLife(2041, 2, "02/01/2041", 3)
        AddWinForLife(2041, 1, "01/01/2041", 1)
        AddWinForLife(2040, 7, "31/12/2040", 5)
        Assert.True(mr.VeificaConcorso(2041, 2))
        Assert.False(mr.VeificaConcorso(2041, 3))
        Dim expected As String = "2041;1;01/01/2041;9;1;2;3;4;5;6;7;8;9;10;11" & vbLf & "2041;2;02/01/2041;9;3;4;5;6;7;8;9;10;11;12;11"
        ' From (1, 2041) on, (2040, 7) sorts first and is left out, leaving 2041/1 then 2041/2.
        Assert.Equal(expected, mr.GetCombinazioni(1, 2041))
        ' GetCombinazioniID shares GetCombinazioni's case in Dispatch and reads only daanno and
        ' daconc, so it returns the same string.
        Assert.Equal(expected, mr.GetCombinazioniID("id", 1, 2041, "1.0"))
    End Sub

    Private Shared Function SuperEnalotto(ByVal conc As String, ByVal first As Integer) As mrsp
        Return New mrsp With {.anno = 2041, .conc = conc, .giorno = conc & "/02/2041", .n1 = first, .n2 = first + 1, .n3 = first + 2, .n4 = first + 3, .n5 = first + 4, .n6 = first + 5, .jolly = 90, .superstar = 77}
    End Function

    <Fact>
    Public Sub SuperEnalottoDrawsAreKeptOnceAndOrderedByNumber()
        ' conc is a string, but the key parses it as an integer, so draw 9 sorts before draw 10;
        ' as text, "10" would come first.
        Assert.True(mr.AddSuperEnalotto(SuperEnalotto("10", 20), "c"))
        Assert.True(mr.AddSuperEnalotto(SuperEnalotto("9", 10), "c"))
        ' (2041, 9) is already kept, so this add is refused and the first draw, numbers 10 to 15,
        ' stays.
        Assert.False(mr.AddSuperEnalotto(SuperEnalotto("9", 30), "c"))
        Assert.Equal("2041;9;9/02/2041;10;11;12;13;14;15;90;77" & vbLf & "2041;10;10/02/2041;20;21;22;23;24;25;90;77",
                     mr.GetCombinazioniSE(9, 2041, "c"))
    End Sub

    Private Function AddLotto(ByVal giorno As String, ByVal ruota As String, ByVal ParamArray n() As Integer) As Boolean
        Return mr.AddLotto(New mrlotto With {.giorno = giorno, .Ruota = ruota, .anno = 2041, .n1 = n(0), .n2 = n(1), .n3 = n(2), .n4 = n(3), .n5 = n(4)}, "c")
    End Function

    <Fact>
    Public Sub TenELottoIsComputedFromTheDaysWheelsSkippingRepeats()
        ' Trace of Calcola10eLotto over the wheels in the order added. Round 1 takes each wheel's
        ' first two numbers: 1, 2 from Bari, 6 from Cagliari (its 2 is already taken), then 10,
        ' 11, 15, 16, 20, 21. Round 2 takes the third numbers 3, 7, 12, 17, 22, and round 3 the
        ' fourth numbers 4, 8, 13, 18, 23. Round 4 adds Bari's 5, which makes 20, and the rest are
        ' skipped.
        Assert.True(AddLotto("03/03/2041", "Bari", 1, 2, 3, 4, 5))
        Assert.True(AddLotto("03/03/2041", "Cagliari", 2, 6, 7, 8, 9))
        Assert.True(AddLotto("03/03/2041", "Firenze", 10, 11, 12, 13, 14))
        Assert.True(AddLotto("03/03/2041", "Genova", 15, 16, 17, 18, 19))
        Assert.True(AddLotto("03/03/2041", "Milano", 20, 21, 22, 23, 24))
        ' AddLotto refuses a second draw with the same day and wheel.
        Assert.False(AddLotto("03/03/2041", "Bari", 1, 2, 3, 4, 5))
        mr.Calcola10eLotto("03/03/2041", "c")
        Assert.Contains("10eLotto;1,2,6,10,11,15,16,20,21,3,7,12,17,22,4,8,13,18,23,5", mr.GetMRInfoAgg("c", "03/03/2041").Split(ControlChars.Lf))
        ' The day already holds the computed 10eLotto draw, so adding one for it returns False.
        Assert.False(mr.Add10eLotto(New mr10elotto With {.giorno = "03/03/2041"}, "c"))
    End Sub

    <Fact>
    Public Sub UpdateInfoListsTheDaysDrawsUntilTheCodeRemovesIt()
        ' No other test uses the day 05/05/2001, so the info lines come only from these two draws.
        AddWinForLife(2001, 1, "05/05/2001", 1)
        Assert.True(mr.AddSuperEnalotto(New mrsp With {.anno = 2001, .conc = "40", .giorno = "05/05/2001", .n1 = 1, .n2 = 2, .n3 = 3, .n4 = 4, .n5 = 5, .n6 = 6, .jolly = 7, .superstar = 8}, "c"))
        ' The Win for Life line drops the first four stored fields (anno, conc, data, ora). The
        ' SuperEnalotto line is n1 to n6, then jolly and superstar. InfoAgg lists Win for Life
        ' lines before SuperEnalotto ones.
        Dim expected As String = "WinForLife;1,2,3,4,5,6,7,8,9,10,11" & vbLf & "SuperEnalotto;1,2,3,4,5,6,7,8"
        Assert.Equal(expected, mr.GetMRInfoAgg("pc1", "05/05/2001"))
        ' The removal is stored under code and day together, so only "pc1" stops seeing this day,
        ' while "pc2" still gets the full list.
        Assert.Equal("OK", mr.RemoveMRInfoAgg("pc1", "05/05/2001"))
        Assert.Equal("", mr.GetMRInfoAgg("pc1", "05/05/2001"))
        Assert.Equal(expected, mr.GetMRInfoAgg("pc2", "05/05/2001"))
    End Sub
End Class
