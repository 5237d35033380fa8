' The web methods of the stand-in, each computed from the data read at start; what calls change is
' kept in that data, in memory.
Public Class Service
    Friend site As String
    Public ReadOnly data As XElement

    Public Sub New(doc As XDocument)
        data = doc.Root
    End Sub

    Public Function getAxsDate() As String
        Return Date.Today.ToString("yyyy-MM-dd")
    End Function

    Public Function GetCommunity(cmy As String) As Community
        Dim c = data.<community>.FirstOrDefault(Function(x) x.@cmy = cmy)
        If c Is Nothing Then Return New Community With {.exm = "COMMUNITY NOT FOUND"}
        Return New Community With {.exm = "success", .nog = c.<org>.Count, .org = c.<org>.Select(
            Function(o) New Organization With {.org = o.@org, .bnk = o.@bnk, .ngp = o.<grp>.Count, .grp = o.<grp>.Select(
            Function(g) New Group With {.grp = g.@grp, .exx = CDbl(g.@exx), .idl = CInt(g.@idl), .nvn = g.<ven>.Count, .ven = g.<ven>.Select(
            Function(v) New Venue With {.ven = v.@ven, .lid = CLng(v.@lid)}).ToArray}).ToArray}).ToArray}
    End Function

    ' An unknown user or a wrong password gives a user of no group.
    Public Function GetUserStatus(user As String, pass As String) As UserInfo
        Dim u = data.<user>.FirstOrDefault(Function(x) x.@site = site AndAlso x.@user = user AndAlso x.@pass = pass)
        If u Is Nothing Then Return New UserInfo With {.nam = "", .org = "", .grp = ""}
        Return New UserInfo With {.nam = u.@nam, .lev = CInt(u.@lev), .org = u.@org, .grp = u.@grp}
    End Function

    Public Function GetTracks(cid As String) As Tracks
        Return ToTracks(data.<track>)
    End Function

    Public Function GetTrack(tid As String) As Tracks
        Return ToTracks(data.<track>.Where(Function(t) t.@tid = tid))
    End Function

    Private Function ToTracks(list As IEnumerable(Of XElement)) As Tracks
        Return New Tracks With {.nts = list.Count, .trk = list.Select(Function(t) New Track With {.tid = t.@tid, .trk = t.@trk,
            .dat = getAxsDate(), .crc = CInt(t.@crc), .nrs = CInt(t.@nrs), .rcs = CInt(t.@rcs), .rce = CInt(t.@rce)}).ToArray}
    End Function

    ' The current race of the track goes back to the first.
    Public Function ResetProgram(tid As String) As String
        Dim t = Find(data.<track>, "tid", tid)
        t.@crc = "1"
        Return "success"
    End Function

    Public Function notifyRaceOfficial(cmy As String, tid As String, race As String) As String
        Dim t = Find(data.<track>, "tid", tid)
        Dim r As Integer
        If Not Integer.TryParse(race, r) OrElse r < CInt(t.@rcs) OrElse r > CInt(t.@rce) Then Return "REFUSED, " & tid & " HAS NO RACE " & race
        t.Add(<notice cmy=<%= cmy %> race=<%= r %> time=<%= Date.Now.ToString("HH:mm:ss") %>/>)
        Return "CONFIRMED"
    End Function

    Public Function GetBalance(bnk As String) As accountStatus
        Return New accountStatus With {.bal = CDec(Find(data...<org>, "bnk", bnk).@bal)}
    End Function

    ' To the venue lid alone, else to every venue of the group.
    Public Function SendMessage(lid As Long, grp As String, ven As String, text As String) As String
        Dim venues = If(lid > 0, data...<ven>.Where(Function(v) CLng(v.@lid) = lid), Find(data...<grp>, "grp", grp).<ven>).ToList
        For Each v In venues
            v.Add(<msg><%= text %></msg>)
        Next
        Return "MESSAGE SENT TO " & venues.Count & " VENUES"
    End Function

    ' The group's tickets in the dates, of the venue lid alone when lid > 0; amounts at source, local
    ' (the group's exx) or US dollar (the community's usd) for mode 0, 1 or 2.
    Public Function GetTransactions(org As String, grp As String, lid As Long, sDate As Date, eDate As Date, mode As Integer) As DataSet
        Dim g = Find(Find(data...<org>, "org", org).<grp>, "grp", grp)
        Dim rate = {1D, CDec(g.@exx), CDec(g.Parent.Parent.@usd)}(mode)
        Dim t = Table("tickets", "tkt", "dat", "ven", "tel", "typ", "tid", "rce", "pol", "sel")
        t.Columns.Add("amt", GetType(Decimal))
        For Each v In g.<ven>.Where(Function(x) lid = 0 OrElse CLng(x.@lid) = lid)
            For Each k In data.<ticket>.Where(Function(x) x.@lid = v.@lid)
                Dim d = Date.Today.AddDays(CInt(k.@day))
                If d >= sDate.Date AndAlso d <= eDate.Date Then t.Rows.Add(k.@tkt, d.ToString("yyyy-MM-dd"), v.@ven, k.@tel, k.@typ, k.@tid, k.@rce, k.@pol, k.@sel, Math.Round(CDec(k.@amt) * rate, 2))
            Next
        Next
        Return t.DataSet
    End Function

    ' The track's runners of that date.
    Public Function GetEntries(tid As String, edate As Date) As DataSet
        Dim t = Table("entries")
        t.Columns.Add("rce", GetType(Integer))
        t.Columns.Add("pgm", GetType(Integer))
        t.Columns.Add("nam")
        t.Columns.Add("jky")
        For Each e In data.<entry>.Where(Function(x) x.@tid = tid AndAlso Date.Today.AddDays(CInt(x.@day)) = edate.Date)
            t.Rows.Add(e.@rce, e.@pgm, e.@nam, e.@jky)
        Next
        Return t.DataSet
    End Function

    ' The prices of a finished race of the day; the reason when the race has none yet.
    Public Function GetRaceResult(tid As String, race As Integer, edate As String) As RaceResult
        Dim t = Find(data.<track>, "tid", tid)
        Dim prices = data.<price>.Where(Function(p) p.@tid = tid AndAlso CInt(p.@rce) = race AndAlso race < CInt(t.@crc) AndAlso edate = getAxsDate())
        If Not prices.Any Then Return New RaceResult With {.exm = "NO RESULT YET FOR " & tid & " RACE " & race}
        Return New RaceResult With {.exm = "success", .prc = prices.Select(Function(p) New Price With {.pol = p.@pol, .cmb = p.@cmb, .amt = CDec(p.@amt)}).ToArray}
    End Function

    ' The sums of the race's bets of the day per pool.
    Public Function GetPoolTotals(tid As String, race As Integer) As DataSet
        Dim t = Table("pools", "pol")
        t.Columns.Add("amt", GetType(Decimal))
        For Each g In data.<ticket>.Where(Function(k) k.@tid = tid AndAlso CInt(k.@rce) = race AndAlso k.@day = "0" AndAlso k.@typ = "BET").GroupBy(Function(k) k.@pol).OrderBy(Function(p) p.Key)
            t.Rows.Add(g.Key, g.Sum(Function(k) CDec(k.@amt)))
        Next
        Return t.DataSet
    End Function

    ' Keeps the teller's login for the venue; a teller needs a name.
    Public Function SetTeller(lid As Long, nam As String, pwd As String) As String
        Dim v = Find(data...<ven>, "lid", lid.ToString)
        If String.IsNullOrWhiteSpace(nam) Then Return "REFUSED, TELLER NAME REQUIRED"
        v.<teller>.Where(Function(t) t.@nam = nam).Remove()
        v.Add(<teller nam=<%= nam %> pwd=<%= pwd %>/>)
        Return "TELLER " & nam & " SAVED FOR " & v.@ven
    End Function

    Public Function SetPassword(org As String, grp As String, pwd As String) As String
        Find(Find(data...<org>, "org", org).<grp>, "grp", grp).@pwd = pwd
        Return "PASSWORD SAVED FOR GROUP " & grp
    End Function

    Private Function Table(name As String, ParamArray columns() As String) As DataTable
        Dim t = New DataSet(name).Tables.Add(name)
        For Each c In columns
            t.Columns.Add(c)
        Next
        Return t
    End Function

    Private Function Find(list As IEnumerable(Of XElement), key As String, value As String) As XElement
        Dim e = list.FirstOrDefault(Function(x) x.Attribute(key).Value = value)
        If e Is Nothing Then Throw New ArgumentException(key.ToUpper & " " & value & " NOT FOUND")
        Return e
    End Function
End Class
