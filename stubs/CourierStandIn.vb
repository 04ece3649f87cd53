' Stand-in for the courier tracking sites (한진택배, 로젠택배, CJ대한통운 and 롯데택배's hydex page),
' which cannot be reached here. It answers proxy-style HTTP requests ("GET http://host/path HTTP/1.1")
' on 127.0.0.1, so the program reaches it through the http_proxy setting with its addresses
' unchanged. Each page is built from the parcel records in parcels.txt beside it, in the layout that
' the program's look-up form for that site reads; a number with no record gets the site's page with
' no parcel in it. Usage: CourierStandIn.exe PORT
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Module CourierStandIn

    Public Class Parcel
        Public Fields As String()
        ' Each event is date, time, place, status, phone.
        Public Events As New List(Of String())
    End Class

    Sub Main(args As String())
        Start(CInt(args(0)))
        Console.WriteLine("Courier stand-in on 127.0.0.1:" & args(0))
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>Loads parcels.txt and serves the pages on a background thread.</summary>
    Public Function Start(port As Integer) As TcpListener
        Dim parcels As New Dictionary(Of String, Parcel)
        Dim last As Parcel = Nothing
        For Each line In File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "parcels.txt"), Encoding.UTF8)
            If line.StartsWith("-") Then
                last.Events.Add(line.Substring(1).Trim().Split("|"c))
            ElseIf line <> "" AndAlso Not line.StartsWith("#") Then
                last = New Parcel With {.Fields = line.Split("|"c)}
                parcels(last.Fields(0)) = last
            End If
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Dim accept As New Thread(Sub()
                                     Do
                                         Dim client = listener.AcceptTcpClient()
                                         ThreadPool.QueueUserWorkItem(Sub() Answer(client, parcels))
                                     Loop
                                 End Sub) With {.IsBackground = True}
        accept.Start()
        Return listener
    End Function

    Private Sub Answer(client As TcpClient, parcels As Dictionary(Of String, Parcel))
        Using client
            Dim stream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII)
            Dim requestLine = reader.ReadLine()
            Do While reader.ReadLine() <> ""
            Loop
            Dim status = "200 OK", charset = "euc-kr", body As String
            Dim url As New Uri(requestLine.Split(" "c)(1))
            Dim query = url.Query.TrimStart("?"c).Split("&"c)
            Dim number = ""
            Dim found As Parcel = Nothing
            Select Case url.AbsolutePath
                Case "/Delivery_html/inquiry/result_waybill.jsp"
                    number = Param(query, "wbl_num")
                    body = If(parcels.TryGetValue(number, found), HanjinPage(found), Missing(number))
                Case "/mobile/trace_r.asp"
                    number = Param(query, "value1")
                    body = If(parcels.TryGetValue(number, found), IlogenPage(found), Missing(number))
                Case "/parcel/doortodoor.do"
                    number = Param(query, "invc_no")
                    charset = "utf-8"
                    body = If(parcels.TryGetValue(number, found), CJPage(found), Missing(number))
                Case "/ehydex/jsp/home/distribution/tracking/tracingView.jsp"
                    number = Param(query, "InvNo")
                    body = If(parcels.TryGetValue(number, found), HydexPage(found), Missing(number))
                Case Else
                    status = "404 Not Found"
                    body = "<html><body>Not Found</body></html>"
            End Select
            Dim bytes = Encoding.GetEncoding(charset).GetBytes(body)
            Dim head = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: text/html; charset=" & charset & vbCrLf &
                                              "Content-Length: " & bytes.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            stream.Write(head, 0, head.Length)
            stream.Write(bytes, 0, bytes.Length)
        End Using
    End Sub

    Private Function Param(query As String(), name As String) As String
        For Each pair In query
            If pair.StartsWith(name & "=") Then Return Uri.UnescapeDataString(pair.Substring(name.Length + 1))
        Next
        Return ""
    End Function

    Private Function Missing(number As String) As String
        Return "<html><body><p>운송장 번호 " & WebUtility.HtmlEncode(number) & "에 대한 조회 결과가 없습니다.</p></body></html>"
    End Function

    ' Header cells after the result-table image: number, goods, count, first date, sender, recipient,
    ' address; then one row an event after the status-table comment.
    Private Function HanjinPage(p As Parcel) As String
        Dim f = p.Fields
        Dim page As New StringBuilder("<html><head><title>한진택배 배송조회</title></head><body>" & vbCrLf &
            "<table><tr><th><img src=""/img/inquiry/h5_result_th07.gif""></th></tr>" & vbCrLf & "<tr>")
        For Each cell In {f(0), f(1), f(2), p.Events(0)(0), f(3) & "님", f(4) & "님", f(5)}
            page.Append("<td class=""bb"">" & cell & "</td>")
        Next
        page.Append("</tr></table>" & vbCrLf & "<!--배송 현황 table -->" & vbCrLf &
                    "<table><tr><th>날짜</th><th>시간</th><th>위치</th><th>배송 진행상황</th><th>전화번호</th></tr>" & vbCrLf)
        For Each e In p.Events
            page.Append("<tr><td>" & e(0) & "</td><td>" & e(1) & "</td><td>" & e(2) & "</td><td><div align=""left"">" & e(3) &
                        ".</div></td><td class=""rw"">" & e(4) & "</td></tr>" & vbCrLf)
        Next
        Return page.Append("</table></body></html>").ToString()
    End Function

    ' Labelled cells of the goods table (received, picked up, recipient, sender, address), then one
    ' row an event after the repeat comment: date and time, place in the contact link, status.
    Private Function IlogenPage(p As Parcel) As String
        Dim f = p.Fields
        Dim th = "<td class=""font_9_b"" bgcolor=""DFD6C5"" align=""right"" height=""18"">"
        Dim page As New StringBuilder("<html><head><title>로젠택배 배송조회</title></head><body>" & vbCrLf & "<!-- 물품정보 -->" & vbCrLf & "<table>" & vbCrLf)
        For Each pair In {({"접수일", p.Events(0)(0)}), ({"집하일", p.Events(0)(0)}), ({"수하인", f(4)}), ({"송하인", f(3)})}
            page.Append("<tr>" & th & pair(0) & " |</td><td class=""font_9"">&nbsp;" & pair(1) & "</td></tr>" & vbCrLf)
        Next
        page.Append("<tr>" & th & "주소 |</td><td class=""font_9"" colspan=""3"">&nbsp;" & f(5) & "</td></tr>" & vbCrLf & "</table>" & vbCrLf &
                    "<!-- 배송정보 반복 시작 -->" & vbCrLf & "<table>" & vbCrLf)
        For Each e In p.Events
            page.Append("<tr>" & vbCrLf & "<td class=""font_9"" align=""center"" height=""18"">" & e(0) & " " & e(1) & "</td>" & vbCrLf &
                        "<td class=""font_9""><a href=""javascript:alert('연락처:'+'('+'" & e(4) & "' +')'  );"">" & e(2) & "</A></td>" & vbCrLf &
                        vbTab & "<td class=""font_9"">&nbsp;" & e(3) & "</td>" & vbCrLf & "</tr>" & vbCrLf)
        Next
        Return page.Append("</table></body></html>").ToString()
    End Function

    ' One table row an event after the status comment: time, place, status, phone.
    Private Function CJPage(p As Parcel) As String
        Dim page As New StringBuilder("<html><head><title>CJ대한통운 배송조회</title></head><body>" & vbCrLf & "<!-- 배송상태 -->" & vbCrLf &
                                      "<table><tr><th>처리일시</th><th>현재위치</th><th>배송상태</th><th>전화번호</th></tr>" & vbCrLf)
        For Each e In p.Events
            page.Append("<tr><td>" & e(0) & " " & e(1) & "</td><td>" & e(2) & "</td><td>" & e(3) & "</td><td>" & e(4) & "</td></tr>" & vbCrLf)
        Next
        Return page.Append("</table></body></html>").ToString()
    End Function

    ' One list item an event in the trace list, each field in a named span.
    Private Function HydexPage(p As Parcel) As String
        Dim page As New StringBuilder("<html><head><title>배송추적</title></head><body>" & vbCrLf & "<ul class=""trace"">" & vbCrLf)
        For Each e In p.Events
            page.Append("<li><span class=""date"">" & e(0) & " " & e(1) & "</span><span class=""loc"">" & e(2) & "</span><span class=""stat"">" &
                        e(3) & "</span><span class=""tel"">" & e(4) & "</span></li>" & vbCrLf)
        Next
        Return page.Append("</ul></body></html>").ToString()
    End Function

End Module
