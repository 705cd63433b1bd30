''' <summary>Jobs 2, 3 and 11 to 14: sign-in, version check, news, STN, sistemoni and previsioni.</summary>
<Collection("stand-in")>
Public Class ServiceTests
    Private ReadOnly mr As MR

    Public Sub New(ByVal fixture As StandInFixture)
        mr = fixture.Client()
    End Sub

    <Fact>
    Public Sub SignInIsRefused()
        ' StandIn answers "KO" whatever is passed.
        Assert.Equal("KO", mr.VerificaUser("anna", "pw", "c", "MR"))
    End Sub

    <Fact>
    Public Sub VersionCheckNamesTheNewerVersionOnlyToOlderPrograms()
        Dim newest As String = mr.CheckSoftware("MR", "1.0")
        Assert.Equal(New Version(2, 1, 0, 0), Version.Parse(newest))
        ' The comparison is >=, so an equal version gets "OK".
        Assert.Equal("OK", mr.CheckSoftware("MR", newest))
        Assert.Equal("OK", mr.CheckSoftware("MR", "10.0"))
    End Sub

    <Fact>
    Public Sub LatestNewsWins()
        mr.AggNow("prima")
        mr.AggNow("seconda")
        ' News is a single string: each AggNow overwrites it.
        Assert.Equal("seconda", mr.GetLastNews())
    End Sub

    <Fact>
    Public Sub StnKeepsTheLastResultAndCountsThem()
        ' A code never sent reads as "" for the result and "0" for the count.
        Assert.Equal("", mr.GetSTN("stn1"))
        Assert.Equal("0", mr.GetUXN("stn1"))
        mr.RemcodeSTN("stn1", "r1")
        ' RemcodeSTN overwrites the stored result and adds one to the count on every call, so two
        ' calls give "r2" and "2".
        mr.RemcodeSTN("stn1", "r2")
        Assert.Equal("r2", mr.GetSTN("stn1"))
        Assert.Equal("2", mr.GetUXN("stn1"))
    End Sub

    <Fact>
    Public Sub SistemoniAreListedByDateAndTheirSchedineTakenInTurn()
        ' Sistema is split on line feeds, trailing carriage returns are trimmed and empty lines
        ' dropped, which leaves two schedine. The id returned is the count of sistemoni after the
        ' add, so it depends on earlier adds and is captured rather than fixed.
        Dim first As String = mr.AddSistemone("anna", "pw", "c", "MR", "S1", "13/01/2050", "20:00", "nota", "1 2 3" & vbCrLf & vbCrLf & "4 5 6" & vbCrLf)
        Dim second As String = mr.AddSistemone("anna", "pw", "c", "MR", "S2", "02/08/2050", "21:00", "", "7 8 9")
        ' Dates parse day-first under it-IT. With chiusi True, only sistemoni dated before
        ' 01/06/2050 are listed, which here is 13/01/2050; with False, only the others,
        ' 02/08/2050.
        Assert.Equal(first & ";S1;13/01/2050;20:00", mr.ListaSistemoni("anna", "pw", "c", "MR", True, "01/06/2050"))
        Assert.Equal(second & ";S2;02/08/2050;21:00", mr.ListaSistemoni("anna", "pw", "c", "MR", False, "01/06/2050"))
        ' The last two fields are the number of schedine (2) and of those already taken (0).
        ' StandIn reads the id as a double and then converts it to an integer, hence CDbl.
        Assert.Equal("S1;13/01/2050;20:00;nota;2;0", mr.InfoSistemone("anna", "pw", "c", "MR", CDbl(first)))
        ' Each call hands out the first schedina not yet taken, numbered from 1, and records the
        ' caller as its taker.
        Assert.Equal("1;1 2 3", mr.PrendiSchedina("anna", "pw", "c", "MR", CDbl(first)))
        Assert.Equal("2;4 5 6", mr.PrendiSchedina("bruno", "pw", "c", "MR", CDbl(first)))
        ' Once every schedina is taken, the answer is "".
        Assert.Equal("", mr.PrendiSchedina("carla", "pw", "c", "MR", CDbl(first)))
        ' Each line is number;schedina;taker. StandIn does not read the last argument.
        Assert.Equal("1;1 2 3;anna" & vbLf & "2;4 5 6;bruno", mr.ListaSchedine("anna", "pw", "c", "MR", CDbl(first), "x"))
        Assert.Equal("S1;13/01/2050;20:00;nota;2;2", mr.InfoSistemone("anna", "pw", "c", "MR", CDbl(first)))
    End Sub

    <Fact>
    Public Sub PrevisioniAreKeptPerUserButNotWhenEmpty()
        Assert.True(mr.AggiungiPrevisioni("dario", "pw", "c", "MR", "p1"))
        Assert.True(mr.AggiungiPrevisioni("dario", "pw", "c", "MR", "p2"))
        ' StandIn refuses an empty DatiSistema with False and does not store it, so only p1 and p2
        ' are listed.
        Assert.False(mr.AggiungiPrevisioni("dario", "pw", "c", "MR", ""))
        Assert.Equal("p1" & vbLf & "p2", mr.InfoPrevisioni("dario", "pw", "c", "MR"))
    End Sub
End Class
