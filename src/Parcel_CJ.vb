Imports System.Net
Imports System.Text
Public Class Parcel_CJ

    Private Function getSource(ParcelNumber_ As String) As String
        Using client As New WebClient With {.Encoding = Encoding.UTF8}
            Return client.DownloadString("http://www.doortodoor.co.kr/parcel/doortodoor.do?fsp_action=PARC_ACT_002&fsp_cmd=retrieveInvNoACT&invc_no=" + ParcelNumber_)
        End Using
    End Function

    Sub Get_Parcel(ParcelNumber As String)
        ListView1.Items.Clear()
        ' A failed request or a page without the status table shows the manual lookup hint.
        On Error GoTo L1
        Dim List = Split(getSource(ParcelNumber), "<!-- 배송상태 -->")(1)
        Dim Row As String
        ' From here a missing row ends the loop through error 9, which is the normal way out.
        On Error GoTo L0
        ' Pieces 0 and 1 of the split on "<tr>" are skipped: the header row is piece 1. Cells
        ' 1 to 4 are time, place, status and phone.
        For i = 2 To 30
            Row = Split(List, "<tr>")(i)
            ListView1.Items.Add(Split(Split(Row, "<td>")(1), "</td>")(0))
            For c = 2 To 4
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Split(Split(Row, "<td>")(c), "</td>")(0))
            Next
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
