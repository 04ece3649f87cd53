Imports System.Net
Imports System.Text
Public Class Parcel_Hydex

    Private Function getSource(ParcelNumber_ As String) As String
        ' The page is EUC-KR.
        Using client As New WebClient With {.Encoding = Encoding.GetEncoding("euc-kr")}
            Return client.DownloadString("http://www.hydex.net/ehydex/jsp/home/distribution/tracking/tracingView.jsp?InvNo=" + ParcelNumber_)
        End Using
    End Function

    Private Function Cell(Row As String, Name As String) As String
        Return Split(Split(Row, "<span class=""" + Name + """>")(1), "</span>")(0)
    End Function

    Sub Get_Parcel(ParcelNumber As String)
        ListView1.Items.Clear()
        ' A failed request or a page without the trace list shows the manual lookup hint.
        On Error GoTo L1
        Dim List = Split(getSource(ParcelNumber), "<ul class=""trace"">")(1)
        Dim Row As String
        ' Past the last "<li>" row, Split raises error 9, which is the normal way out.
        On Error GoTo L0
        For i = 1 To 30
            Row = Split(List, "<li>")(i)
            ListView1.Items.Add(Cell(Row, "date"))
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Cell(Row, "loc"))
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Cell(Row, "stat"))
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Cell(Row, "tel"))
        Next
        Exit Sub
L0:
        If Err.Number = 9 Then Exit Sub
        MsgBox("예기치않은 에러발생")
        Exit Sub
L1:
        MsgBox("운송장 자동조회에 실패하였습니다." & vbCrLf & "운송장 정보가 등록되지 않았거나, 일시적 조회 오류입니다." & vbCrLf & "수동조회를 눌러보시기 바랍니다.", MsgBoxStyle.Information, "자동조회 실패")
    End Sub

End Class
