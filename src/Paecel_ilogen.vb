' Looks up a parcel number on the carrier's mobile tracking page, pulls the shipment details and
' scan history out of the returned HTML, and shows them on this form. Button1 passes the typed
' number to Get_Parcel, which fetches the page through getSource and cuts each value out by
' splitting on fixed HTML fragments. Header values go into labels and up to 30 history rows go
' into ListView1. A double-click sends one row to a detail form, and Button2 hands the number in
' Label1 to Form4 for a lookup in a browser control.
Imports System.IO
Imports System.Net
Imports System.Text
Public Class Paecel_ilogen
    ''' <summary>
    ''' The request, response and reader are kept as fields and are overwritten on each getSource
    ''' call.
    ''' </summary>
    Private webReq As HttpWebRequest
    Private webRes As HttpWebResponse
    Private tr As TextReader

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Returns the decoded page body only when the status is OK; otherwise it returns Nothing, and
    ''' the parsing in Get_Parcel then fails into its error handler.
    ''' </summary>
    Private Function getSource(ParcelNumber_ As String)
        webReq = HttpWebRequest.Create("http://m.ilogen.com/mobile/trace_r.asp?gubun=slipno&value1=" + ParcelNumber_ + "&page=fixcust")
        webReq.Method = "GET"
        webReq.UserAgent = "Mozilla/5.0 (Windows NT 6.3; WOW64; rv:36.0) Gecko/20100101 Firefox/36.0"
        webReq.Accept = "text/html,application/xhtml+xml,application/xml;q=0.9,*/*;q=0.8"
        webRes = webReq.GetResponse()

        If webRes.StatusCode = HttpStatusCode.OK Then
            ' The page is decoded as EUC-KR. With another encoding the Korean markers used by
            ' Get_Parcel would not match.
            tr = New StreamReader(webRes.GetResponseStream(), Encoding.GetEncoding("euc-kr"))
            getSource = tr.ReadToEnd()
            webRes.Close()
        Else
            webRes.Close()
            webReq.Abort()
        End If

    End Function

    ''' <summary>
    ''' Counts the pieces from the end: Index 0 gives the last piece and 1 the one before it, so
    ''' Usplit("a'+'('+'b", "'+'('+'", 0) gives "b".
    ''' </summary>
    Public Function Usplit(ByVal Str As String, ByVal Detr As String, Index As Integer) As String
        Dim tmp() = Split(Str, Detr)
        Usplit = tmp(UBound(tmp) - Index)
    End Function

    Public Sub Get_Parcel(ByVal ParcelNumber As String)

        ListView1.Items.Clear()
        Label1.Text = ""
        Label2.Text = ""
        Label3.Text = ""
        Label4.Text = ""
        Label5.Text = ""
        Label6.Text = ""
        Label11.Text = ""
        ' Button2 later reads the queried number back from Label1.
        Label1.Text = ParcelNumber

        ListView1.Items.Clear()

        ' A failed request, a missing marker or a Nothing source makes the user get the
        ' manual-lookup prompt.
        On Error GoTo L1

        Dim Source = getSource(ParcelNumber)

        Dim Tmp2$

        ' Each header value is found by taking the text after a fixed label cell up to the next
        ' closing cell tag, then the text between the value cell's "&nbsp;" and its "</td>"; for
        ' Label2 the search area is the block between the goods-info marker and the pickup-date
        ' cell.
        Tmp2 = Split(Split(Source, "<!-- 물품정보 -->")(1), "<td class=""font_9_b"" bgcolor=""DFD6C5"" align=""right"" height=""18"">집하일 |</td>")(0)
        Label2.Text = Label2.Text & Split(Split(Tmp2, "<td class=""font_9"">&nbsp;")(1), "</td>")(0)

        Tmp2 = Split(Split(Source, "<td class=""font_9_b"" bgcolor=""DFD6C5"" align=""right"" height=""18"">집하일 |</td>")(1), "</td>")(0)
        Label3.Text = Label3.Text & Split(Split(Tmp2, "<td class=""font_9"">&nbsp;")(1), "</td>")(0)

        Tmp2 = Split(Split(Source, "<td class=""font_9_b"" bgcolor=""DFD6C5"" align=""right"" height=""18"">수하인 |</td>")(1), "</td>")(0)
        Label4.Text = Label4.Text & Split(Split(Tmp2, "<td class=""font_9"">&nbsp;")(1), "</td>")(0)

        Tmp2 = Split(Split(Source, "<td class=""font_9_b"" bgcolor=""DFD6C5"" align=""right"" height=""18"">송하인 |</td>")(1), "</td>")(0)
        Label5.Text = Label5.Text & Split(Split(Tmp2, "<td class=""font_9"">&nbsp;")(1), "</td>")(0)

        Tmp2 = Split(Split(Source, "<td class=""font_9_b"" bgcolor=""DFD6C5"" align=""right"" height=""18"">주소 |</td>")(1), "</td>")(0)
        ' The address cell spans three columns, so its opening fragment differs from the other
        ' value cells.
        Label6.Text = Label6.Text & Split(Split(Tmp2, "<td class=""font_9"" colspan=""3"">&nbsp;")(1), "</td>")(0)

        ' From here an out-of-range index means the history has run out, so L0 treats it as the
        ' normal end.
        On Error GoTo L0

        ' Row i uses the i-th occurrence of each column's fragment, so at most 30 rows are added
        ' and the loop stops at the first i with no match.
        For i = 1 To 30
            Tmp2 = Split(Split(Source, "<!-- 배송정보 반복 시작 -->")(1), "<td class=""font_9"" align=""cente""r"" height=""18"">")(0)
            ListView1.Items.Add(Split(Split(Tmp2, "<td class=""font_9"" align=""center"" height=""18"">")(i), "</td>")(0))
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Split(Split(Tmp2, " +')'  );"">")(i), "</A>")(0))
            ' The contact column keeps only the last piece after splitting the alert text on
            ' "'+'('+'".
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Usplit(Split(Split(Tmp2, "<a href=""javascript:alert('연락처:")(i), "' +')")(0), "'+'('+'", 0))
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Split(Split(Tmp2, vbTab + "<td class=""font_9"">&nbsp;")(i), "</td>")(0))
        Next
        Exit Sub
L0:
        ' Error 9 is the subscript-out-of-range raised when a history fragment runs out; any other
        ' error shows a generic message.
        If Err.Number = 9 Then Exit Sub
        MsgBox("예기치않은 에러발생")
        Exit Sub
L1:
        MsgBox("운송장 자동조회에 실패하였습니다." & vbCrLf & "운송장 정보가 등록되지 않았거나, 일시적 조회 오류입니다." & vbCrLf & "수동조회를 눌러보시기 바랍니다.", MsgBoxStyle.Information, "자동조회 실패")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Get_Parcel(TextBox1.Text)
    End Sub

    Private Sub Paecel_ilogen_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ListView1_MouseDoubleClick1(sender As Object, e As MouseEventArgs) Handles ListView1.MouseDoubleClick
        ' With no selected row, each assignment fails and is skipped, so the detail form still
        ' opens.
        On Error Resume Next

        ' Columns 1 to 3 go to TextBox0 to TextBox2, and column 0 goes to TextBox3.
        Parcel_Info_ilogen.TextBox0.Text = ListView1.SelectedItems(0).SubItems(1).Text
        Parcel_Info_ilogen.TextBox1.Text = ListView1.SelectedItems(0).SubItems(2).Text
        Parcel_Info_ilogen.TextBox2.Text = ListView1.SelectedItems(0).SubItems(3).Text
        Parcel_Info_ilogen.TextBox3.Text = ListView1.SelectedItems(0).SubItems(0).Text
        Parcel_Info_ilogen.Show()
    End Sub


    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form4.회사명.Text = "로젠택배"
        ' Spaces are stripped from the number both here and in the query string Form4 navigates
        ' to.
        Form4.운송장번호.Text = Replace(Label1.Text, " ", "")
        Form4.고객센터.Text = "1588-9988"
        Form4.홈페이지.Text = "http://www.ilogen.com/"
        Form1.Info1 = "고객지원 센터 업무시간 (전화)" & vbCrLf & "로젠택배(1588-9988)" & vbCrLf & "* 고객지원 센터 업무시간은 다를 수 있음"
        Form4.web.Navigate("http://www.ilogen.com/mobile/trace_r.asp?gubun=slipno&value1=" + Replace(Label1.Text, " ", ""))
        Form4.Show()

    End Sub

End Class
