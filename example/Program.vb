''' <summary>
''' A short caller of the MR client: it talks to the service at the setting's address, where the
''' stand-in (stubs/MRStandIn) listens, and prints what comes back.
''' </summary>
Module Program
    Sub Main()
        Dim mr As New MR()
        Console.WriteLine("Service: " & mr.Url)
        Console.WriteLine("Version check of 1.0: " & mr.CheckSoftware("MR", "1.0"))

        Console.WriteLine("Store sistema1.sis: " & mr.MandaFile("demo", "pw", "sistema1.sis", "1 2 3 4 5 6", "MR", "code"))
        Console.WriteLine("Store sistema2.sis: " & mr.MandaFile("demo", "pw", "sistema2.sis", "7 8 9 10 11 12", "MR", "code"))
        Console.WriteLine("Files of demo:" & vbLf & mr.GetUserFileList("demo", "pw", "MR", "code"))

        mr.AggiungiConcorso(2026, 1, "14/12/2026", 9, 1, 5, 9, 13, 17, 8, 4, 12, 16, 20, 3, 0, 0, 0, 0, 0, 0, 0, 0, 0)
        mr.AggiungiConcorso(2026, 2, "14/12/2026", 10, 2, 6, 10, 14, 18, 19, 7, 11, 15, 4, 8, 0, 0, 0, 0, 0, 0, 0, 0, 0)
        Console.WriteLine("Win for Life draws from 2026/1:" & vbLf & mr.GetCombinazioni(1, 2026))

        mr.AggNow("Nuove estrazioni disponibili")
        Dim done As New Threading.ManualResetEvent(False)
        AddHandler mr.GetLastNewsCompleted,
            Sub(sender, e)
                Console.WriteLine("Latest news: " & If(e.Error Is Nothing, e.Result, e.Error.Message))
                done.Set()
            End Sub
        mr.GetLastNewsAsync()
        done.WaitOne()
    End Sub
End Module
