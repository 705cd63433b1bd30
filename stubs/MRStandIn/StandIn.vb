' Stand-in for the MR web service, which can't be had here: a small working replacement that
' answers the SOAP 1.1 calls of the MR client (src/MR.vb) from data kept in memory while the
' process runs. It does no sign-in: VerificaUser always answers KO.

''' <summary>
''' Starts the stand-in on the address of the client's setting, or on the address given as the
''' first argument, and serves until the process is stopped.
''' </summary>
Public Module Program
    Public Sub Main(ByVal args() As String)
        Dim address As String = If(args.Length > 0, args(0), New MR().Url)
        Dim service As New StandIn()
        service.Start(address)
        Console.WriteLine("MR stand-in listening on " & address)
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module

''' <summary>
''' The listener and the operations. The operation is the last segment of the SOAPAction header;
''' its parameters are the child elements of the operation's element, read by name.
''' </summary>
Public Class StandIn
    Private Const ServiceNs As String = "http://lottoservice.example/"
    Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const NewestVersion As String = "2.1.0.0"

    ''' <summary>Returned by the operations that answer nothing: the reply is an empty element.</summary>
    Private Shared ReadOnly NoResult As New Object()

    Private ReadOnly listener As New HttpListener()
    Private ReadOnly gate As New Object()
    Private ReadOnly serializers As New Dictionary(Of Type, XmlSerializer)

    Private ReadOnly files As New Dictionary(Of String, SortedDictionary(Of String, UserFile))
    Private ReadOnly winForLife As New SortedDictionary(Of Tuple(Of Integer, Integer), String)
    Private ReadOnly superEnalotto As New SortedDictionary(Of Tuple(Of Integer, Integer), mrsp)
    Private ReadOnly lotto As New List(Of mrlotto)
    Private ReadOnly diecieLotto As New Dictionary(Of String, mr10elotto)
    Private ReadOnly removedDays As New HashSet(Of String)
    Private news As String = ""
    Private ReadOnly stnResults As New Dictionary(Of String, String)
    Private ReadOnly stnCounts As New Dictionary(Of String, Integer)
    Private ReadOnly sistemoni As New List(Of Sistemone)
    Private ReadOnly previsioni As New Dictionary(Of String, List(Of String))

    Private Class UserFile
        Public Data As String
        Public Status As String
    End Class

    Private Class Sistemone
        Public Nome, Data, Ora, Note As String
        Public Schedine As New List(Of String)
        Public Takers As New List(Of String)
    End Class

    Public Sub Start(ByVal address As String)
        listener.Prefixes.Add(If(address.EndsWith("/"), address, address & "/"))
        listener.Start()
        Dim worker As New Thread(AddressOf Serve)
        worker.IsBackground = True
        worker.Start()
    End Sub

    Public Sub [Stop]()
        listener.Close()
    End Sub

    Private Sub Serve()
        While listener.IsListening
            Dim context As HttpListenerContext
            Try
                context = listener.GetContext()
            Catch ex As Exception When TypeOf ex Is HttpListenerException OrElse TypeOf ex Is ObjectDisposedException
                Return
            End Try
            Answer(context)
        End While
    End Sub

    ''' <summary>Answers one request: the operation's reply, or a soap:Fault with HTTP 500.</summary>
    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim buffer As New IO.MemoryStream()
        Dim writer As XmlWriter = XmlWriter.Create(buffer, New XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False)})
        writer.WriteStartElement("soap", "Envelope", SoapNs)
        writer.WriteStartElement("soap", "Body", SoapNs)
        Try
            Dim action As String = context.Request.Headers("SOAPAction").Trim(""""c)
            Dim op As String = action.Substring(action.LastIndexOf("/"c) + 1)
            Dim request As New XmlDocument()
            request.Load(context.Request.InputStream)
            Dim result As Object
            SyncLock gate
                result = Dispatch(op, request.DocumentElement("Body", SoapNs)(op, ServiceNs))
            End SyncLock
            writer.WriteStartElement(op & "Response", ServiceNs)
            If TypeOf result Is Boolean Then result = XmlConvert.ToString(CBool(result))
            If result IsNot NoResult AndAlso result IsNot Nothing Then writer.WriteElementString(op & "Result", ServiceNs, CStr(result))
            writer.WriteEndElement()
            context.Response.StatusCode = 200
        Catch ex As Exception
            writer.WriteStartElement("soap", "Fault", SoapNs)
            writer.WriteElementString("faultcode", "soap:Server")
            writer.WriteElementString("faultstring", ex.Message)
            ' A fault in the body's processing carries a detail element; without it, it reads as a header fault.
            writer.WriteElementString("detail", "")
            writer.WriteEndElement()
            context.Response.StatusCode = 500
        End Try
        writer.WriteEndDocument()
        writer.Flush()
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = buffer.Length
        context.Response.OutputStream.Write(buffer.ToArray(), 0, CInt(buffer.Length))
        context.Response.Close()
    End Sub

    Private Shared Function Text(ByVal op As XmlElement, ByVal name As String) As String
        Dim node As XmlElement = op(name, ServiceNs)
        Return If(node Is Nothing, Nothing, node.InnerText)
    End Function

    Private Shared Function Int(ByVal op As XmlElement, ByVal name As String) As Integer
        Return XmlConvert.ToInt32(Text(op, name))
    End Function

    ''' <summary>Reads a parameter sent as one of the project's own types.</summary>
    Private Function Read(Of T)(ByVal op As XmlElement, ByVal name As String) As T
        If Not serializers.ContainsKey(GetType(T)) Then
            serializers(GetType(T)) = New XmlSerializer(GetType(T), New XmlRootAttribute(name) With {.Namespace = ServiceNs})
        End If
        Return CType(serializers(GetType(T)).Deserialize(New XmlNodeReader(op(name, ServiceNs))), T)
    End Function

    ''' <summary>The values of a draw's properties n1, n2, ... up to count.</summary>
    Private Shared Function Numbers(ByVal draw As Object, ByVal count As Integer) As List(Of Integer)
        Return Enumerable.Range(1, count).Select(Function(i) CInt(CallByName(draw, "n" & i, CallType.Get))).ToList()
    End Function

    Private Function FileOf(ByVal user As String, ByVal name As String) As UserFile
        Dim found As UserFile = Nothing
        If files.ContainsKey(user) Then files(user).TryGetValue(name, found)
        Return found
    End Function

    Private Function Dispatch(ByVal op As String, ByVal p As XmlElement) As Object
        Dim user As String = Text(p, "user")
        Select Case op
            Case "VerificaUser"
                Return "KO"
            Case "CheckSoftware"
                Return If(Version.Parse(Text(p, "version")) >= Version.Parse(NewestVersion), "OK", NewestVersion)
            Case "MandaFile"
                If Not files.ContainsKey(user) Then files(user) = New SortedDictionary(Of String, UserFile)(StringComparer.Ordinal)
                files(user)(Text(p, "NomeSistema")) = New UserFile With {.Data = Text(p, "filedata"), .Status = ""}
                Return "OK"
            Case "GetUserFileList"
                Return If(files.ContainsKey(user), String.Join(vbLf, files(user).Keys), "")
            Case "GetUserFile"
                Dim file As UserFile = FileOf(user, Text(p, "sistema"))
                Return If(file Is Nothing, Nothing, file.Data)
            Case "EsisteUserFile"
                Return If(FileOf(user, Text(p, "sistema")) Is Nothing, "False", "True")
            Case "DeleteUserFile"
                If FileOf(user, Text(p, "sistema")) Is Nothing Then Return "KO"
                files(user).Remove(Text(p, "sistema"))
                Return "OK"
            Case "GetUserFileStatus"
                Dim file As UserFile = FileOf(user, Text(p, "sistema"))
                Return If(file Is Nothing, "KO", file.Status)
            Case "SetUserFileStatus"
                Dim file As UserFile = FileOf(user, Text(p, "sistema"))
                If file Is Nothing Then Return "KO"
                file.Status = Text(p, "stato")
                Return "OK"
            Case "GetCommunityFileList"
                Dim lines As New List(Of String)
                For Each owner As String In files.Keys.Where(Function(u) u <> user)
                    lines.AddRange(files(owner).Keys.Select(Function(name) owner & ";" & name))
                Next
                lines.Sort(StringComparer.Ordinal)
                Return String.Join(vbLf, lines)
            Case "GetCommunityFile"
                Dim file As UserFile = FileOf(Text(p, "usercom"), Text(p, "sistema"))
                Return If(file Is Nothing, Nothing, file.Data)
            Case "AggiungiConcorso"
                Dim fields As New List(Of String) From {CStr(Int(p, "anno")), CStr(Int(p, "conc")), Text(p, "data"), CStr(Int(p, "ora"))}
                For Each name As String In {"n1", "n2", "n3", "n4", "n5", "n6", "n7", "n8", "N9", "N10", "NUMERONE"}
                    fields.Add(CStr(Int(p, name)))
                Next
                winForLife(Tuple.Create(Int(p, "anno"), Int(p, "conc"))) = String.Join(";", fields)
                Return NoResult
            Case "VeificaConcorso"
                Return winForLife.ContainsKey(Tuple.Create(Int(p, "anno"), Int(p, "conc")))
            Case "GetCombinazioni", "GetCombinazioniID"
                Return String.Join(vbLf, From(winForLife, p))
            Case "AddSuperEnalotto"
                Dim draw As mrsp = Read(Of mrsp)(p, "dati")
                Dim key As Tuple(Of Integer, Integer) = Tuple.Create(draw.anno, Integer.Parse(draw.conc, CultureInfo.InvariantCulture))
                If superEnalotto.ContainsKey(key) Then Return False
                superEnalotto(key) = draw
                Return True
            Case "GetCombinazioniSE"
                Return String.Join(vbLf, From(superEnalotto, p).Select(
                    Function(d) String.Join(";", {CStr(d.anno), d.conc, d.giorno}.Concat(SuperEnalottoNumbers(d).Select(Function(n) CStr(n))))))
            Case "AddLotto"
                Dim draw As mrlotto = Read(Of mrlotto)(p, "dati")
                If lotto.Exists(Function(d) d.giorno = draw.giorno AndAlso d.Ruota = draw.Ruota) Then Return False
                lotto.Add(draw)
                Return True
            Case "Add10eLotto"
                Dim draw As mr10elotto = Read(Of mr10elotto)(p, "dati")
                If diecieLotto.ContainsKey(draw.giorno) Then Return False
                diecieLotto(draw.giorno) = draw
                Return True
            Case "Calcola10eLotto"
                Calcola10eLotto(Text(p, "data"))
                Return NoResult
            Case "GetMRInfoAgg"
                Return InfoAgg(Text(p, "code"), Text(p, "day"))
            Case "RemoveMRInfoAgg"
                removedDays.Add(Text(p, "code") & vbTab & Text(p, "day"))
                Return "OK"
            Case "AggNow"
                news = Text(p, "valore")
                Return NoResult
            Case "GetLastNews"
                Return news
            Case "RemcodeSTN"
                Dim code As String = Text(p, "code")
                stnResults(code) = Text(p, "result")
                stnCounts(code) = If(stnCounts.ContainsKey(code), stnCounts(code), 0) + 1
                Return NoResult
            Case "GetSTN"
                Return If(stnResults.ContainsKey(Text(p, "code")), stnResults(Text(p, "code")), "")
            Case "GetUXN"
                Return CStr(If(stnCounts.ContainsKey(Text(p, "code")), stnCounts(Text(p, "code")), 0))
            Case "AddSistemone"
                Dim sistemone As New Sistemone With {.Nome = Text(p, "sis_nome"), .Data = Text(p, "sis_data"), .Ora = Text(p, "Sis_ora"), .Note = Text(p, "Sis_note")}
                For Each line As String In Text(p, "Sistema").Split(ControlChars.Lf).Select(Function(l) l.TrimEnd(ControlChars.Cr)).Where(Function(l) l <> "")
                    sistemone.Schedine.Add(line)
                    sistemone.Takers.Add("")
                Next
                sistemoni.Add(sistemone)
                Return CStr(sistemoni.Count)
            Case "ListaSistemoni"
                Dim italian As New CultureInfo("it-IT")
                Dim chiusi As Boolean = XmlConvert.ToBoolean(Text(p, "chiusi"))
                Dim confronto As Date = Date.Parse(Text(p, "dataconfronto"), italian)
                Return String.Join(vbLf, Enumerable.Range(1, sistemoni.Count).Where(Function(id) (Date.Parse(sistemoni(id - 1).Data, italian) < confronto) = chiusi).Select(
                    Function(id) String.Join(";", id, sistemoni(id - 1).Nome, sistemoni(id - 1).Data, sistemoni(id - 1).Ora)))
            Case "InfoSistemone"
                Dim s As Sistemone = SistemoneOf(p)
                Return String.Join(";", s.Nome, s.Data, s.Ora, s.Note, s.Schedine.Count, s.Takers.Where(Function(t) t <> "").Count())
            Case "ListaSchedine"
                Dim s As Sistemone = SistemoneOf(p)
                Return String.Join(vbLf, Enumerable.Range(0, s.Schedine.Count).Select(Function(i) String.Join(";", i + 1, s.Schedine(i), s.Takers(i))))
            Case "PrendiSchedina"
                Dim s As Sistemone = SistemoneOf(p)
                Dim free As Integer = s.Takers.IndexOf("")
                If free < 0 Then Return ""
                s.Takers(free) = user
                Return (free + 1) & ";" & s.Schedine(free)
            Case "AggiungiPrevisioni"
                Dim dati As String = Text(p, "DatiSistema")
                If String.IsNullOrEmpty(dati) Then Return False
                If Not previsioni.ContainsKey(user) Then previsioni(user) = New List(Of String)
                previsioni(user).Add(dati)
                Return True
            Case "InfoPrevisioni"
                Return If(previsioni.ContainsKey(user), String.Join(vbLf, previsioni(user)), "")
            Case Else
                Throw New NotSupportedException("Unknown operation " & op)
        End Select
    End Function

    ''' <summary>The draws kept by (anno, conc) from (daanno, daconc) on, in that order.</summary>
    Private Shared Function From(Of T)(ByVal draws As SortedDictionary(Of Tuple(Of Integer, Integer), T), ByVal p As XmlElement) As IEnumerable(Of T)
        Dim first As IComparable = Tuple.Create(Int(p, "daanno"), Int(p, "daconc"))
        Return draws.Where(Function(d) first.CompareTo(d.Key) <= 0).Select(Function(d) d.Value)
    End Function

    Private Function SistemoneOf(ByVal p As XmlElement) As Sistemone
        Return sistemoni(CInt(XmlConvert.ToDouble(Text(p, "sis_id"))) - 1)
    End Function

    Private Shared Function SuperEnalottoNumbers(ByVal draw As mrsp) As List(Of Integer)
        Dim result As List(Of Integer) = Numbers(draw, 6)
        result.Add(draw.jolly)
        result.Add(draw.superstar)
        Return result
    End Function

    ''' <summary>
    ''' Takes each wheel's first and second number, then each wheel's third, fourth and fifth,
    ''' skipping numbers already taken, until there are 20; stores them as the day's 10eLotto draw.
    ''' </summary>
    Private Sub Calcola10eLotto(ByVal day As String)
        Dim draws As List(Of mrlotto) = lotto.Where(Function(d) d.giorno = day).ToList()
        Dim wheels As List(Of List(Of Integer)) = draws.Select(Function(d) Numbers(d, 5)).ToList()
        Dim taken As New List(Of Integer)
        For round As Integer = 1 To 4
            For Each wheel As List(Of Integer) In wheels
                For Each position As Integer In If(round = 1, {0, 1}, {round})
                    If taken.Count < 20 AndAlso Not taken.Contains(wheel(position)) Then taken.Add(wheel(position))
                Next
            Next
        Next
        If taken.Count < 20 Then Return
        Dim draw As New mr10elotto With {.giorno = day, .anno = draws(0).anno}
        For i As Integer = 1 To 20
            CallByName(draw, "n" & i, CallType.Let, taken(i - 1))
        Next
        diecieLotto(day) = draw
    End Sub

    ''' <summary>The draws held for a day, a line each: game;numbers.</summary>
    Private Function InfoAgg(ByVal code As String, ByVal day As String) As String
        If removedDays.Contains(code & vbTab & day) Then Return ""
        Dim lines As New List(Of String)
        For Each line As String In winForLife.Values
            Dim fields() As String = line.Split(";"c)
            If fields(2) = day Then lines.Add("WinForLife;" & String.Join(",", fields.Skip(4)))
        Next
        lines.AddRange(superEnalotto.Values.Where(Function(d) d.giorno = day).Select(Function(d) "SuperEnalotto;" & String.Join(",", SuperEnalottoNumbers(d))))
        lines.AddRange(lotto.Where(Function(d) d.giorno = day).Select(Function(d) "Lotto " & d.Ruota & ";" & String.Join(",", Numbers(d, 5))))
        If diecieLotto.ContainsKey(day) Then lines.Add("10eLotto;" & String.Join(",", Numbers(diecieLotto(day), 20)))
        Return String.Join(vbLf, lines)
    End Function
End Class
