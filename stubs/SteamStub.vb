' Stand-in for Steam's community site, Web API and avatar host, which can't be reached here.
' It listens on 127.0.0.1 only and is used as the program's HTTP proxy
' (http_proxy=http://127.0.0.1:PORT), so requests arrive in absolute form. Its answers are
' computed from the request and the profiles in profiles.txt
' (name, steamID64, onlineState, memberSince, realname, privacyState; tab-separated).
Public Module SteamStub
    Sub Main(args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, If(args.Length > 0, CInt(args(0)), 8085))
        listener.Start()
        Serve(listener)
    End Sub

    Public Sub Serve(listener As TcpListener)
        Do
            Using client = listener.AcceptTcpClient(), stream = client.GetStream(), reader As New StreamReader(stream)
                Dim target = reader.ReadLine().Split(" "c)(1)
                Do While reader.ReadLine() <> ""
                Loop
                Dim type = "text/xml", status = "200 OK"
                Dim body = Answer(New Uri(target), type)
                If body Is Nothing Then status = "404 Not Found" : body = {}
                Dim head = Encoding.ASCII.GetBytes($"HTTP/1.1 {status}{vbCrLf}Content-Type: {type}{vbCrLf}Content-Length: {body.Length}{vbCrLf}Connection: close{vbCrLf}{vbCrLf}")
                stream.Write(head, 0, head.Length)
                stream.Write(body, 0, body.Length)
            End Using
        Loop
    End Sub

    Private Function Answer(uri As Uri, ByRef type As String) As Byte()
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        Dim profiles = File.ReadAllLines(Path.Combine(folder, "profiles.txt")).Select(Function(line) line.Split(vbTab(0)))
        Dim parts = uri.AbsolutePath.Split("/"c)
        Select Case uri.Host
            Case "steamcommunity.com"
                If parts.Length < 3 OrElse parts(1) <> "id" Then Return Nothing
                Dim p = profiles.FirstOrDefault(Function(x) x(0) = parts(2))
                If uri.Query = "?xml=1" Then
                    If p Is Nothing Then Return Xml("<response><error><![CDATA[The specified profile could not be found.]]></error></response>")
                    ' Steam's real profile XML has many more elements, such as privacyState and
                    ' avatar links; this stub sends only these four.
                    Return Xml($"<profile><steamID64>{p(1)}</steamID64><steamID><![CDATA[{p(0)}]]></steamID><onlineState>{p(2)}</onlineState><memberSince>{p(3)}</memberSince></profile>")
                End If
                If p Is Nothing OrElse uri.Query <> "" Then Return Nothing
                type = "text/html"
                Dim header = If(p(5) = "private", "<div class=""profile_private_info"">This profile is private.</div>", "<div class=""profile_header_badgeinfo_badge_area"">Badges</div><div class=""profile_header_actions""></div>")
                Return Encoding.UTF8.GetBytes($"<html><body><h1>{p(0)}</h1>{header}</body></html>")
            Case "api.steampowered.com"
                If uri.AbsolutePath <> "/ISteamUser/GetPlayerSummaries/v0002/" Then Return Nothing
                Dim id = Regex.Match(uri.Query, "steamids=(\d+)").Groups(1).Value
                ' Unlike the real GetPlayerSummaries, this stub ignores the key and format
                ' parameters, always answers in XML, and gives only four fields per player.
                Return Xml("<response><players>" & String.Concat(profiles.Where(Function(x) x(1) = id).Select(Function(x) $"<player><steamid>{x(1)}</steamid><personaname>{x(0)}</personaname><realname>{x(4)}</realname><avatarfull>http://avatars.steamstatic.com/{x(1)}_full.png</avatarfull></player>")) & "</players></response>")
            Case "avatars.steamstatic.com"
                If Not profiles.Any(Function(x) uri.AbsolutePath = $"/{x(1)}_full.png") Then Return Nothing
                type = "image/png"
                Return File.ReadAllBytes(Path.Combine(folder, "avatar.png"))
        End Select
        Return Nothing
    End Function

    Private Function Xml(text As String) As Byte()
        Return Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""UTF-8""?>" & text)
    End Function
End Module
