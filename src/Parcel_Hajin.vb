' Looks up one waybill number on the carrier's tracking site and shows the result on this form.
' Get_Parcel fetches the page through getSource, then cuts header fields and the status-table rows
' out of the raw HTML by splitting on fixed markup markers with Usplit and Split. Double-clicking
' a row copies its columns to Parcel_Info_Hajin, and Button2 fills Form4 with carrier details and
' opens a tracking page there.
Imports System.Net
Imports System.IO
Imports System.Text
Public Class Parcel_Hajin

    ''' <summary>
    ''' The request, response and reader fields are reused by every call to getSource.
    ''' </summary>
    Dim webReq As HttpWebRequest
    Dim webRes As HttpWebResponse
    Dim tr As TextReader

    ''' <summary>
    ''' Returns the page body decoded with the charset the response reports; if the status is not
    ''' OK, strContent stays unset and Nothing is returned.
    ''' </summary>
    Private Function getSource(ParcelNumber_ As String)
        Dim strContent
        webReq = HttpWebRequest.Create("http://www.hanjin.co.kr/Delivery_html/inquiry/result_waybill.jsp?wbl_num=" + ParcelNumber_)
        webReq.Method = "GET"
        webReq.UserAgent = "Mozilla/5.0 (Windows NT 6.3; WOW64; rv:36.0) Gecko/20100101 Firefox/36.0"
        webReq.Accept = "text/html,application/xhtml+xml,application/xml;q=0.9,*/*;q=0.8"
        webRes = webReq.GetResponse
        If webRes.StatusCode = HttpStatusCode.OK Then
            tr = New StreamReader(webRes.GetResponseStream(), Encoding.GetEncoding(webRes.CharacterSet))
            strContent = tr.ReadToEnd
            webRes.Close()
        Else
            webRes.Close()
            webReq.Abort()
        End If
        Return strContent
    End Function

    ''' <summary>
    ''' Splits Str on Detr and counts Index pieces back from the end, so Index 0 gives the text
    ''' after the last Detr. For example, Usplit("a|b|c", "|", 0) is "c". If Detr is absent, the
    ''' whole string comes back.
    ''' </summary>
    Function Usplit(ByVal Str As String, Detr As String, Index As Integer) As String
        Dim Temp As String()
        Temp = Split(Str, Detr)
        Return Temp(UBound(Temp) - Index)
    End Function

    Sub Get_Parcel(ParcelNumber As String)
        ListView1.Items.Clear()
        Label1.Text = ""
        Label2.Text = ""
        Label3.Text = ""
        Label4.Text = ""
        Label5.Text = ""
        Label6.Text = ""
        Label7.Text = ""
        Label8.Text = ""
        Label9.Text = ""
        Label10.Text = ""
        Label11.Text = ""
        ' Any failure while fetching the page or reading the header cells shows the manual lookup
        ' hint instead. The number is shown first, for the manual lookup.
        On Error GoTo L1

        Label1.Text = ParcelNumber
        Dim Str = getSource(ParcelNumber)
        ' Takes the text after the last header-image marker and splits it on the bb cells. Cells 5
        ' and 6 are read up to the name suffix, with spaces and line breaks removed; cells 2 and 3
        ' are read up to their closing tag.
        Label2.Text = Replace(Replace(Split(Split(Usplit(Str, "/img/inquiry/h5_result_th07.gif", 0), "<td class=""bb"">")(5), "님</td>")(0), " ", ""), vbCrLf, "")
        Label5.Text = Replace(Replace(Split(Split(Usplit(Str, "/img/inquiry/h5_result_th07.gif", 0), "<td class=""bb"">")(6), "님</td>")(0), " ", ""), vbCrLf, "")
        Label8.Text = Split(Split(Usplit(Str, "/img/inquiry/h5_result_th07.gif", 0), "<td class=""bb"">")(2), "</td>")(0)
        Label9.Text = Split(Split(Usplit(Str, "/img/inquiry/h5_result_th07.gif", 0), "<td class=""bb"">")(3), "</td>")(0)

        ' Cuts the page from the status-table marker onward.
        Dim List = Usplit(Str, "<!--배송 현황 table -->", 0)
        ' Switching handlers means that indexing past the last row ends the loop quietly through
        ' L0 instead of showing the lookup hint.
        On Error GoTo L0
        ' Table rows are read from index 2; the 30 is only an upper bound.
        For i = 2 To 30
            ' Joins the text of the first two cells with a space. If nothing remains before the
            ' rowspan cell, the row's date and time sit inside that bold rowspan cell, so the text
            ' is rebuilt from the pieces before and after </b>.
            If Replace(Replace(Split(Usplit(Split(Split(List, "<tr>")(i), "</td>")(0), "<td>", 0) + " " + Usplit(Split(Split(List, "<tr>")(i), "</td>")(1), "<td>", 0), "<td rowspan=""2"" class=""bb"">")(0), vbCrLf, ""), " ", "") = "" Then
                ListView1.Items.Add(Usplit(Split(Usplit(Split(Split(List, "<tr>")(i), "</td>")(0), "<td>", 0) + " " + Usplit(Split(Split(List, "<tr>")(i), "</td>")(1), "<td>", 0), "</b>")(0), "<td rowspan=""2"" class=""bb""><b>", 0) + " " + Usplit(Split(Usplit(Split(Split(List, "<tr>")(i), "</td>")(0), "<td>", 0) + " " + Usplit(Split(Split(List, "<tr>")(i), "</td>")(1), "<td>", 0), "</b>")(1), "<td rowspan=""2"" class=""bb""><b>", 0))
            ElseIf Split(Split(Usplit(Usplit(Split(Split(List, "<tr>")(i), "</td>")(0), "<td>", 0) + " " + Usplit(Split(Split(List, "<tr>")(i), "</td>")(1), "<td>", 0), "<td colspan=""3"" class=""bb rw""><b>", 0), "</b>")(0), ":")(0) = "수령인 " Then
            Else
                ListView1.Items.Add(Usplit(Split(Split(List, "<tr>")(i), "</td>")(0), "<td>", 0) + " " + Usplit(Split(Split(List, "<tr>")(i), "</td>")(1), "<td>", 0))
            End If
            ' Subitems always attach to the last item in the list.
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Usplit(Split(Split(List, "<tr>")(i), "</td>")(2), "<td>", 0))
            ' Keeps the text after the left-aligned div, up to the first period, with strong tags
            ' turned into a space.
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Replace(Replace(Split(Usplit(Split(List, "<tr>")(i), "<div align=""left"">", 0), ".")(0), "<strong>", ""), "</strong>", " "))
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Split(Usplit(Split(List, "<tr>")(i), "<td class=""rw"">", 0), "</td>")(0))
        Next
        Exit Sub
L0:
        ' Error 9 is subscript out of range, which happens when the row index passes the last row.
        If Err.Number = 9 Then
            Exit Sub
        End If
        MsgBox("예기치않은 에러발생")
        Exit Sub
L1:
        MsgBox("운송장 자동조회에 실패하였습니다." & vbCrLf & "운송장 정보가 등록되지 않았거나, 일시적 조회 오류입니다." & vbCrLf & "수동조회를 눌러보시기 바랍니다.", MsgBoxStyle.Information, "자동조회 실패")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Get_Parcel(TextBox1.Text)
    End Sub

    Private Sub ListView1_MouseDoubleClick1(sender As Object, e As MouseEventArgs) Handles ListView1.MouseDoubleClick
        ' With no selection, SelectedItems(0) fails and every assignment is skipped, but the form
        ' is still shown.
        On Error Resume Next
        Parcel_Info_Hajin.TextBox0.Text = ListView1.SelectedItems(0).SubItems(0).Text

        Parcel_Info_Hajin.TextBox1.Text = ListView1.SelectedItems(0).SubItems(1).Text

        Parcel_Info_Hajin.TextBox2.Text = ListView1.SelectedItems(0).SubItems(2).Text

        Parcel_Info_Hajin.TextBox3.Text = ListView1.SelectedItems(0).SubItems(3).Text

        Parcel_Info_Hajin.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form4.회사명.Text = "한진택배"

        ' Spaces are removed from the shown number before it is used as the waybill and in the
        ' tracking query.
        Form4.운송장번호.Text = Replace(Label1.Text, " ", "")

        Form4.고객센터.Text = "1588-0011"

        Form4.홈페이지.Text = "http://hanex.hanjin.co.kr/"

        Form1.Info1 = "고객지원 센터 업무시간 (전화)" & vbCrLf & "한진택배(1588-0011)" & vbCrLf & "> 평  일: 09:00~18:00" & vbCrLf & "> 토요일: 09:00~13:00" & vbCrLf & "(모바일 고객센터만 운영/ 문자상담시간: 09:00 ~ 12:00)" & vbCrLf & "* 고객지원 센터 업무시간은 다를 수 있음"

        Form4.web.Navigate("http://www.hanjinexpress.hanjin.net/customer/hddcw18_ms.tracking?w_num=" & Replace(Label1.Text, " ", ""))

        Form4.Show()
    End Sub

End Class
