' Stand-in for the community's SOAP web service (wsPLE.asmx), a server that can't be had here.
' It answers the calls of TermAdmin's Service1 proxy on 127.0.0.1 from the data of seed.xml,
' loaded at start and then held in memory while it runs (never written back).
' Usage: HubService.exe [port] [seed file]; the program reaches it through http_proxy.
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization
Imports TermAdmin.wsSOLVARA

Module HubService
    Const ns As String = "http://gws.galvatec.com/"
    Const soapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Const master As Long = 999998
    ReadOnly inv As CultureInfo = CultureInfo.InvariantCulture

    Private cy As Community
    Private tk As Tracks
    Private pools() As tpsinfo
    Private tickets() As transactioninfo
    Private jackpot As New DataSet
    Private transfers As New List(Of transferinfo)
    Private messages As New Dictionary(Of String, String)
    Private serializers As New Dictionary(Of String, XmlSerializer)

    Sub Main(ByVal args() As String)
        Dim port As Integer = If(args.Length > 0, Integer.Parse(args(0)), 8089)
        Dim seedFile As String = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "seed.xml"))
        LoadSeed(seedFile)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("HubService listening on 127.0.0.1:" & port)
        Do
            ' Clients are taken one at a time, and each connection carries a single request before
            ' it is closed with Connection: close. Every proxy call therefore needs a new
            ' connection, whereas an HTTP/1.1 server keeps connections open by default.
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Serve(client.GetStream())
                Catch ex As Exception
                    Console.WriteLine(ex.Message)
                End Try
            End Using
        Loop
    End Sub

    Private Sub LoadSeed(ByVal seedFile As String)
        Dim doc As New XmlDocument
        doc.Load(seedFile)
        Dim root As XmlElement = doc.DocumentElement
        cy = Read(Of Community)(root("community", ns))
        tk = Read(Of Tracks)(root("tracks", ns))
        pools = Read(Of tpsinfo())(root("pools", ns))
        tickets = Read(Of transactioninfo())(root("tickets", ns))
        jackpot.ReadXml(New XmlNodeReader(root("jackpots", "")))
    End Sub

    Private Function Serializer(ByVal t As Type, ByVal name As String) As XmlSerializer
        Dim key As String = t.FullName & "/" & name
        If Not serializers.ContainsKey(key) Then
            serializers(key) = New XmlSerializer(t, New XmlRootAttribute(name) With {.Namespace = ns})
        End If
        Return serializers(key)
    End Function

    Private Function Read(Of T)(ByVal node As XmlElement) As T
        Return CType(Serializer(GetType(T), node.LocalName).Deserialize(New XmlNodeReader(node)), T)
    End Function

    ' One HTTP exchange: request line, headers, a Content-Length body; then one answer and close.
    Private Sub Serve(ByVal stream As NetworkStream)
        Dim line As String = ReadLine(stream)
        If line = "" Then Return
        Dim length As Integer = 0
        Dim expectContinue As Boolean = False
        Do
            line = ReadLine(stream)
            If line = "" Then Exit Do
            Dim colon As Integer = line.IndexOf(":"c)
            If colon < 0 Then Continue Do
            Dim name As String = line.Substring(0, colon).Trim().ToLowerInvariant()
            Dim value As String = line.Substring(colon + 1).Trim()
            ' Only Content-Length sets the body size. A request sent with chunked
            ' Transfer-Encoding is read as an empty body, fails to load as XML and gets a fault,
            ' where an HTTP/1.1 server would decode the chunks.
            If name = "content-length" Then length = Integer.Parse(value)
            If name = "expect" AndAlso value.ToLowerInvariant() = "100-continue" Then expectContinue = True
        Loop
        If expectContinue Then Send(stream, Encoding.ASCII.GetBytes("HTTP/1.1 100 Continue" & vbCrLf & vbCrLf))
        Dim body(length - 1) As Byte
        Dim got As Integer = 0
        While got < length
            Dim n As Integer = stream.Read(body, got, length - got)
            If n <= 0 Then Exit While
            got += n
        End While

        Dim status As String = "200 OK"
        Dim reply As Byte()
        Try
            Dim doc As New XmlDocument
            doc.LoadXml(Encoding.UTF8.GetString(body, 0, got))
            Dim call1 As XmlElement = doc.GetElementsByTagName("Body", soapNs)(0).ChildNodes.OfType(Of XmlElement)().First()
            reply = Envelope(call1.LocalName, Answer(call1.LocalName, call1))
        Catch ex As Exception
            status = "500 Internal Server Error"
            reply = Fault(ex.Message)
        End Try
        Dim head As String = "HTTP/1.1 " & status & vbCrLf & "Content-Type: text/xml; charset=utf-8" & vbCrLf &
            "Content-Length: " & reply.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf
        Send(stream, Encoding.ASCII.GetBytes(head))
        Send(stream, reply)
    End Sub

    Private Function ReadLine(ByVal stream As NetworkStream) As String
        Dim sb As New StringBuilder
        Do
            Dim b As Integer = stream.ReadByte()
            If b < 0 OrElse b = 10 Then Exit Do
            If b <> 13 Then sb.Append(ChrW(b))
        Loop
        Return sb.ToString()
    End Function

    Private Sub Send(ByVal stream As NetworkStream, ByVal bytes As Byte())
        stream.Write(bytes, 0, bytes.Length)
        stream.Flush()
    End Sub

    Private Function Envelope(ByVal method As String, ByVal result As Object) As Byte()
        Return Soap(Sub(w)
                        w.WriteStartElement(method & "Response", ns)
                        If TypeOf result Is String Then
                            w.WriteElementString(method & "Result", ns, CStr(result))
                        Else
                            Dim names As New XmlSerializerNamespaces
                            names.Add("", ns)
                            Serializer(result.GetType(), method & "Result").Serialize(w, result, names)
                        End If
                    End Sub)
    End Function

    Private Function Fault(ByVal message As String) As Byte()
        Return Soap(Sub(w)
                        w.WriteStartElement("Fault", soapNs)
                        w.WriteElementString("faultcode", "", "soap:Server")
                        w.WriteElementString("faultstring", "", message)
                    End Sub)
    End Function

    ' A SOAP envelope whose body the given writer fills.
    Private Function Soap(ByVal body As Action(Of XmlWriter)) As Byte()
        Using ms As New MemoryStream
            Using w As XmlWriter = XmlWriter.Create(ms, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
                w.WriteStartDocument()
                w.WriteStartElement("soap", "Envelope", soapNs)
                w.WriteStartElement("Body", soapNs)
                body(w)
                w.WriteEndDocument()
            End Using
            Return ms.ToArray()
        End Using
    End Function

#Region "calls"

    Private Function Answer(ByVal method As String, ByVal a As XmlElement) As Object
        Select Case method
            Case "GetCommunity"
                If Arg(a, "cmy").ToUpper() = cy.cmy.ToUpper() Then
                    cy.exm = "success"
                    Return cy
                End If
                Return New Community With {.exm = "COMMUNITY NOT FOUND"}
            Case "GetBalance"
                Dim v As veninfo = FindVenue(CLng(Arg(a, "lid")))
                Return If(v Is Nothing, "-1", v.bal.ToString("0.00", inv))
            Case "UpdateVenue"
                Return UpdateVenue(Read(Of Venue)(a("vnu", ns)))
            Case "AddGroup"
                Return AddGroup(Arg(a, "org"), Arg(a, "grp"), Arg(a, "pwd"), Num(Arg(a, "tax")))
            Case "NewTerminal"
                Return NewTerminal(Read(Of Venue)(a("vnu", ns)))
            Case "AdjustAccount"
                Return AdjustAccount(CLng(Arg(a, "lid")), Num(Arg(a, "amt")))
            Case "cashTransferLog"
                Dim lid As Long = CLng(Arg(a, "lid"))
                transfers.Add(New transferinfo With {.dat = Date.Today.ToString("yyyy-MM-dd"), .org = Arg(a, "org"), .grp = Arg(a, "grp"),
                    .ven = Arg(a, "ven"), .lid = lid, .vac = FindVenue(lid).bal, .mac = FindVenue(master).bal, .amt = Num(Arg(a, "amt"))})
                Return "success"
            Case "SendMessage"
                Dim target As String = "ALL"
                If CLng(Arg(a, "lid")) > 0 Then
                    target = "VENUE " & Arg(a, "lid")
                ElseIf Arg(a, "ven") <> "" Then
                    target = "VENUE " & Arg(a, "ven")
                ElseIf Arg(a, "grp") <> "" Then
                    target = "GROUP " & Arg(a, "grp")
                End If
                messages(target) = Arg(a, "msg")
                Return "MESSAGE SENT TO " & target
            Case "GetTracks"
                tk.exm = "success"
                tk.nts = tk.trk.Length
                Return tk
            Case "getJackpot"
                Return jackpot
            Case "putJackpot"
                jackpot = Read(Of DataSet)(a("ds", ns))
                Return "success"
            Case "GetTransferlog"
                Dim rows As transferinfo() = transfers.Where(Function(r) InRange(r.dat, a) AndAlso Selected(r.lid, r.org, r.grp, a)).ToArray()
                Return New cashTransfer With {.exm = "success", .ntx = rows.Length, .trx = rows}
            Case "GetTransactions"
                Dim rows As transactioninfo() = Sold(a)
                Return New Transactions With {.exm = "success", .ntx = rows.Length, .trx = rows}
            Case "GetVenueSummary"
                Return VenueSummary(a)
            Case "GetDateSummary"
                Return DateSummary(a)
            Case "GetDayReport"
                Return DayReport(a)
        End Select
        Throw New InvalidOperationException("Unknown call: " & method)
    End Function

    Private Function Arg(ByVal a As XmlElement, ByVal name As String) As String
        Dim e As XmlElement = a(name, ns)
        Return If(e Is Nothing, "", e.InnerText)
    End Function

    Private Function Num(ByVal s As String) As Double
        Return Double.Parse(s, inv)
    End Function

    Private Function Venues() As IEnumerable(Of veninfo)
        Return From o In cy.org From g In o.grp From v In g.ven Select v
    End Function

    Private Function FindVenue(ByVal lid As Long) As veninfo
        Return Venues().FirstOrDefault(Function(v) v.lid = lid)
    End Function

    Private Function FindGroup(ByVal org As String, ByVal grp As String) As grpinfo
        Return (From o In cy.org From g In o.grp Where o.org.ToUpper() = org.ToUpper() And g.grp.ToUpper() = grp.ToUpper() Select g).FirstOrDefault()
    End Function

    Private Function UpdateVenue(ByVal vnu As Venue) As String
        Dim v As veninfo = FindVenue(vnu.lid)
        If v Is Nothing Then Return "VENUE " & vnu.lid & " NOT FOUND"
        v.org = vnu.org : v.grp = vnu.grp : v.ven = vnu.ven : v.typ = vnu.typ
        v.bal = vnu.bal : v.csh = vnu.csh : v.acc = vnu.acc : v.pin = vnu.pin
        v.job = vnu.job : v.tx1 = vnu.tx1 : v.tx2 = vnu.tx2 : v.flg = vnu.flg
        Return "success"
    End Function

    Private Function AddGroup(ByVal org As String, ByVal grp As String, ByVal pwd As String, ByVal tax As Double) As String
        Dim o As orginfo = cy.org.FirstOrDefault(Function(x) x.org.ToUpper() = org.ToUpper())
        If o Is Nothing Then Return "ORGANIZATION " & org & " NOT FOUND"
        If FindGroup(org, grp) IsNot Nothing Then Return "GROUP " & grp & " EXISTS"
        o.grp = o.grp.Concat({New grpinfo With {.org = o.org, .grp = grp, .pwd = pwd, .exx = CSng(tax), .ven = {}}}).ToArray()
        o.ngp = o.grp.Length
        Return "success"
    End Function

    Private Function NewTerminal(ByVal vnu As Venue) As Venue
        Dim g As grpinfo = FindGroup(vnu.org, vnu.grp)
        If g Is Nothing Then Return New Venue With {.exm = "GROUP " & vnu.grp & " NOT FOUND"}
        vnu.lid = Venues().Where(Function(v) v.lid <> master).Max(Function(v) v.lid) + 1
        g.ven = g.ven.Concat({New veninfo With {.org = vnu.org, .grp = vnu.grp, .ven = vnu.ven, .lid = vnu.lid, .typ = vnu.typ, .bal = vnu.bal,
            .csh = vnu.csh, .acc = vnu.acc, .pin = vnu.pin, .job = vnu.job, .tx1 = vnu.tx1, .tx2 = vnu.tx2, .flg = vnu.flg}}).ToArray()
        g.nvn = g.ven.Length
        vnu.exm = "success"
        Return vnu
    End Function

    Private Function AdjustAccount(ByVal lid As Long, ByVal amt As Double) As String
        Dim v As veninfo = FindVenue(lid)
        If v Is Nothing Then Return "EXCEPTION: ACCOUNT " & lid & " NOT FOUND"
        If v.bal + amt < 0 Then Return "EXCEPTION: INSUFFICIENT FUNDS IN " & lid
        v.bal = Math.Round(v.bal + amt, 2)
        Return v.bal.ToString("0.00", inv)
    End Function

#End Region

#Region "reports"

    Private Function InRange(ByVal dat As String, ByVal a As XmlElement) As Boolean
        Return String.CompareOrdinal(dat, Arg(a, "sdt")) >= 0 AndAlso String.CompareOrdinal(dat, Arg(a, "edt")) <= 0
    End Function

    ' The venue when lid > 0, else the organisation and the group where those are not empty.
    Private Function Selected(ByVal lid As Long, ByVal org As String, ByVal grp As String, ByVal a As XmlElement) As Boolean
        Dim want As Long = If(Arg(a, "lid") = "", 0, CLng(Arg(a, "lid")))
        If want > 0 Then Return lid = want
        Return (Arg(a, "org") = "" OrElse Arg(a, "org").ToUpper() = org.ToUpper()) AndAlso
               (Arg(a, "grp") = "" OrElse Arg(a, "grp").ToUpper() = grp.ToUpper())
    End Function

    ' The tickets of the date range and selection; with inLocale False amounts are in US$.
    Private Function Sold(ByVal a As XmlElement) As transactioninfo()
        Dim rows As New List(Of transactioninfo)
        For Each t As transactioninfo In tickets
            Dim v As veninfo = FindVenue(CLng(t.vns))
            If Not InRange(t.dat.Substring(0, 10), a) OrElse Not Selected(v.lid, v.org, v.grp, a) Then Continue For
            If Arg(a, "inLocale") = "false" Then
                Dim rate As Double = cy.org.First(Function(o) o.org = v.org).exr
                t = New transactioninfo With {.tid = t.tid, .trk = t.trk, .dat = t.dat, .ven = t.ven, .vns = t.vns, .spt = t.spt, .tps = t.tps,
                    .sts = t.sts, .amt = Math.Round(t.amt / rate, 2), .pay = Math.Round(t.pay / rate, 2), .rfd = Math.Round(t.rfd / rate, 2)}
            End If
            rows.Add(t)
        Next
        Return rows.ToArray()
    End Function

    ' Sets amt, pay, cnt and avg of a summary or one of its rows from its tickets.
    Private Function Totalled(Of T)(ByVal target As T, ByVal tickets As IEnumerable(Of transactioninfo)) As T
        Dim o As Object = target
        o.amt = tickets.Sum(Function(x) x.amt)
        o.pay = tickets.Sum(Function(x) x.pay)
        o.cnt = tickets.Count()
        o.avg = If(o.cnt = 0, 0, Math.Round(o.amt / o.cnt, 2))
        Return target
    End Function

    Private Function VenueSummary(ByVal a As XmlElement) As VenueSummary
        Dim rows As transactioninfo() = Sold(a)
        Dim r As VenueSummary = Totalled(New VenueSummary With {.exm = "success", .rfd = rows.Sum(Function(t) t.rfd)}, rows)
        r.trx = (From t In rows Group By t.vns, t.ven Into g = Group
                 Select Totalled(New vensuminfo With {.ven = ven, .rfd = g.Sum(Function(x) x.rfd)}, g)).ToArray()
        r.nvn = r.trx.Length
        Return r
    End Function

    Private Function DateSummary(ByVal a As XmlElement) As DateSummary
        Dim rows As transactioninfo() = Sold(a)
        Dim r As DateSummary = Totalled(New DateSummary With {.exm = "success", .rfd = rows.Sum(Function(t) t.rfd)}, rows)
        r.trx = (From t In rows Group By dat = t.dat.Substring(0, 10) Into g = Group Order By dat
                 Select Totalled(New datsuminfo With {.dat = dat, .rfd = g.Sum(Function(x) x.rfd)}, g)).ToArray()
        r.nvn = r.trx.Length
        Return r
    End Function

    Private Function DayReport(ByVal a As XmlElement) As DayReport
        Dim rows As transactioninfo() = Sold(a)
        Dim r As New DayReport With {.exm = "success"}
        Dim active = rows.Where(Function(t) t.sts = "Active"), resolved = rows.Where(Function(t) t.sts = "Resolved"), settled = rows.Where(Function(t) t.sts = "Settled")
        r.amtA = active.Sum(Function(t) t.amt) : r.payA = active.Sum(Function(t) t.pay) : r.cntA = active.Count()
        r.amtR = resolved.Sum(Function(t) t.amt) : r.payR = resolved.Sum(Function(t) t.pay) : r.cntR = resolved.Count()
        r.amtS = settled.Sum(Function(t) t.amt) : r.payS = settled.Sum(Function(t) t.pay) : r.cntS = settled.Count()
        r.amtT = rows.Sum(Function(t) t.amt) : r.payT = rows.Sum(Function(t) t.pay) : r.cntT = rows.Length
        r.spt = (From t In rows Group By t.spt Into g = Group Order By spt Select Totalled(New sptinfo With {.spt = spt}, g)).ToArray()
        r.tps = (From t In rows Group By t.tps Into g = Group Order By tps
                 Select Totalled(New tpsinfo With {.tps = tps, .tpl = pools.First(Function(p) p.tps = tps).tpl}, g)).ToArray()
        r.tid = (From t In rows Group By t.tid, t.trk Into g = Group Order By tid Select Totalled(New tidinfo With {.tid = tid, .trk = trk}, g)).ToArray()
        r.cspt = r.spt.Length : r.ctps = r.tps.Length : r.ctid = r.tid.Length
        Return r
    End Function

#End Region
End Module
