' Stand-in for the online travel site that ListGeter reads the area and facility lists from: a
' small HTTP server on 127.0.0.1 (the port is its first argument) that the program reaches through
' http_proxy. From TravelSite.txt beside it, a "prefecture, code, area, code, facility ID, name"
' line per facility and area, it builds the pages ListGeter parses: the top page with the
' prefectures, a prefecture's page with its areas, and an area's facility pages, two facilities a
' page, each page but the last with a 次の link to the next. Pages are served in Shift-JIS.
Module TravelSite

    Private Const PageSize As Integer = 2

    Sub Main(ByVal args() As String)
        Dim Listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, CInt(args(0)))

        Listener.Start()
        Do
            Using Client As Net.Sockets.TcpClient = Listener.AcceptTcpClient()
                Dim Stream As Net.Sockets.NetworkStream = Client.GetStream()
                Dim Reader As New IO.StreamReader(Stream, System.Text.Encoding.ASCII)
                ' Through a proxy the request names the whole address: "GET http://host/path HTTP/1.1".
                Dim Target As New Uri(New Uri("http://travel.rakuten.co.jp/"), Reader.ReadLine().Split(" "c)(1))
                Do Until String.IsNullOrEmpty(Reader.ReadLine())
                Loop
                Dim Body As String = Page(Target.AbsolutePath.Trim("/"c), Target.Query)
                Dim BodyBytes() As Byte = System.Text.Encoding.GetEncoding("Shift-JIS").GetBytes(Body)
                Dim Head() As Byte = System.Text.Encoding.ASCII.GetBytes(If(Body = "", "HTTP/1.1 404 Not Found", "HTTP/1.1 200 OK") & vbCrLf &
                    "Content-Type: text/html; charset=Shift_JIS" & vbCrLf & "Content-Length: " & BodyBytes.Length & vbCrLf &
                    "Connection: close" & vbCrLf & vbCrLf)
                Stream.Write(Head, 0, Head.Length)
                Stream.Write(BodyBytes, 0, BodyBytes.Length)
            End Using
        Loop
    End Sub

    ''' <summary>
    ''' The page at the path, or "" when the site has none there.
    ''' </summary>
    Private Function Page(ByVal Path As String, ByVal Query As String) As String
        Dim Rows()() As String = (From Line In IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TravelSite.txt"))
                                  Where Line <> "" Select Line.Split(vbTab(0))).ToArray()
        Dim Html As New System.Text.StringBuilder("<html><body>" & vbCrLf)

        If Path = "" Then
            Html.AppendLine("<!-- START@ Side Bar-->")
            Html.AppendLine("<div><a href=""/"">アフィリエイトトップ</a></div>")
            Html.AppendLine("<div>北海道エリア</div><ul>")
            For Each Pref In Rows.Select(Function(Row) Row(0) & vbTab & Row(1)).Distinct()
                Html.AppendLine("<li><a href=""/easylink/" & Pref.Split(vbTab(0))(1) & """>" & Pref.Split(vbTab(0))(0) & "</a></li>")
            Next
            Html.AppendLine("</ul>")
            Html.AppendLine("<!-- END@ Side Bar-->")
        ElseIf Rows.Any(Function(Row) "easylink/" & Row(1) = Path) Then
            Html.AppendLine("<!-- START@ Side Bar-->")
            Html.AppendLine("<img src=""/img/area.gif"" alt=""地域を指定して絞り込む"">")
            Html.AppendLine("<div>トラベル・全国の宿</div>")
            Html.AppendLine("<table>")
            For Each Area In Rows.Where(Function(Row) "easylink/" & Row(1) = Path).Select(Function(Row) Row(2) & vbTab & Row(3)).Distinct()
                Html.AppendLine("<tr><td><a href=""" & Area.Split(vbTab(0))(1) & """>" & Area.Split(vbTab(0))(0) & "</a></td></tr>")
            Next
            Html.AppendLine("</table>")
            Html.AppendLine("<!-- END@ Side Bar-->")
        ElseIf Rows.Any(Function(Row) "easylink/" & Row(3) = Path) Then
            Dim Facilities()() As String = Rows.Where(Function(Row) "easylink/" & Row(3) = Path).ToArray()
            Dim PageNo As Integer = If(Query.StartsWith("?p="), CInt(Query.Substring(3)), 1)
            Html.AppendLine("<!-- contents start here!! -->")
            If Facilities.Length > PageNo * PageSize Then
                Html.AppendLine("<p><a href=""" & Path.Substring(9) & "?p=" & (PageNo + 1) & """>次の" & PageSize & "件</a></p>")
            End If
            Html.AppendLine("<TABLE>")
            For Each Facility In Facilities.Skip((PageNo - 1) * PageSize).Take(PageSize)
                Html.AppendLine("<TR><TD><A href=""http://travel.rakuten.co.jp/HOTEL/" & Facility(4) & "/" & Facility(4) & ".html""><FONT size=""3"">" &
                                Facility(5) & "</FONT></A> <IMG src=""http://img.travel.rakuten.co.jp/HOTEL/" & Facility(4) & "/" & Facility(4) & ".jpg""></TD></TR>")
            Next
            Html.AppendLine("</TABLE>")
            Html.AppendLine("<!--contents ends here!-->")
        Else
            Return ""
        End If
        Return Html.AppendLine("</body></html>").ToString()
    End Function

End Module
