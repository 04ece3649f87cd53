' The look-ups: Form4 for the couriers without their own window, and the 한진택배, 로젠택배, CJ대한통운
' and 롯데택배 windows, which read the courier stand-in's pages (stubs/parcels.txt).
<Collection("UI")>
Public Class LookupTests
    ''' <summary>
    ''' The tests type a courier and number into Form1 through Lookup, then read the window that
    ''' opens, whose rows come from the pages built from parcels.txt. First and Second are the
    ''' expected rows as time, place, status and phone, for 412345678901 and 612345678902
    ''' respectively.
    ''' </summary>
    Private ReadOnly First As String() = {"2026-12-10 09:12|서울중구|집하|02-1234-5678", "2026-12-10 21:40|대전허브|간선상차|042-123-4567", "2026-12-11 13:05|부산해운대|배송완료|051-987-6543"}
    Private ReadOnly Second As String() = {"2026-12-12 10:30|인천남동|집하|032-555-1212", "2026-12-13 08:15|대구중구|배송출발|053-777-3434"}

    ''' <summary>
    ''' Form4's four labels in order: courier, number, support phone, homepage.
    ''' </summary>
    Private Function Shown() As String()
        Return {Forms.Form4.회사명.Text, Forms.Form4.운송장번호.Text, Forms.Form4.고객센터.Text, Forms.Form4.홈페이지.Text}
    End Function

    <Fact>
    Sub Form4ShowsTheCourierWithItsSupportTextCaptchaLinkAndCloseButton()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Lookup("Yamato Japan", "4455")
                   Assert.True(Forms.Form4.Visible)
                   Assert.Equal({"Yamato Japan", "4455", "+81 0120-17-9625", "http://www.kuronekoyamato.co.jp/en/"}, Shown())
                   ' The link's Tag ends with the typed number, here 4455.
                   Assert.Equal("http://track.aftership.com/taqbin-jp/4455", Forms.Form4.LinkLabel1.Tag)
                   Ui.Answer("OK")
                   ' Invoking the label's OnClick runs its Click handler, which shows the support
                   ' message answered by the queued OK.
                   Raise(Forms.Form4.고객센터, "OnClick", EventArgs.Empty)
                   Assert.Equal("고객센터 정보|고객지원 센터" & vbCrLf & "Yamato Japan (+81 0120-17-9625)" & vbCrLf & "* 별도 국내 문의 전화 없음, 이메일", Seen.Single())
                   Forms.Form4.Button3.PerformClick()
                   Assert.False(Forms.Form4.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub DaesinNumberIsCutOneCharacterAPieceAndAShortNumberStillShowsForm4AndSavesItsRow()
        Ui.Run(Sub()
                   Ui.Fresh()
                   ' SplitString is private, so it is reached by reflection.
                   Dim cut = GetType(택배조회_프로그램.Form1).GetMethod("SplitString", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                   Dim pieces = Split(CStr(cut.Invoke(Forms.Form1, {"1234567890123", "|", 1L})), "|")
                   ' Each character of the 13-digit number is followed by "|", giving 14 pieces
                   ' with an empty last one; the groups 5, 3 and 5 rebuild 12345, 678 and 90123.
                   Assert.Equal({"12345", "678", "90123", ""}, {Join(pieces.Take(5).ToArray(), ""), Join(pieces.Skip(5).Take(3).ToArray(), ""), Join(pieces.Skip(8).Take(5).ToArray(), ""), pieces(13)})
                   Lookup("대신택배", "1234567")
                   Assert.True(Forms.Form4.Visible)
                   Assert.Equal({"대신택배", "1234567", "043-222-4582", "http://www.ds3211.co.kr"}, Shown())
                   ' Memo and sender were left empty, so the saved row starts with two empty
                   ' columns.
                   Assert.StartsWith("||대신택배|1234567|", Rows(Forms.Form1.ListView1).Single())
                   Assert.Contains("ˇ대신택배ˇ1234567ˇ", File.ReadAllText(ParIni))
               End Sub)
    End Sub

    <Fact>
    Sub HanjinLookupListsTheParcelAndItsRowsOpenTheDetailGetAndManualLookup()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Lookup("한진택배", "412345678901")
                   Dim hanjin = Forms.Parcel_Hajin
                   Assert.True(hanjin.Visible)
                   ' The page gives the sender and recipient with 님 appended; the labels hold the
                   ' names without it.
                   Assert.Equal({"412345678901", "김민수", "이영희", "의류", "1"}, {hanjin.Label1.Text, hanjin.Label2.Text, hanjin.Label5.Text, hanjin.Label8.Text, hanjin.Label9.Text})
                   Assert.Equal(First, Rows(hanjin.ListView1))
                   ' Double-clicking row 1 opens Parcel_Info_Hajin with the second event of First.
                   ClickRow(hanjin.ListView1, 1, "OnMouseDoubleClick")
                   Dim info = Forms.Parcel_Info_Hajin
                   Assert.True(info.Visible)
                   Assert.Equal(First(1).Split("|"c), {info.TextBox0.Text, info.TextBox1.Text, info.TextBox2.Text, info.TextBox3.Text})
                   ' Button1 looks up the new number in the same window, replacing its rows.
                   hanjin.TextBox1.Text = "612345678902"
                   hanjin.Button1.PerformClick()
                   Assert.Equal(Second, Rows(hanjin.ListView1))
                   ' Button2 is the manual lookup, which opens Form4 with the number now in
                   ' TextBox1.
                   hanjin.Button2.PerformClick()
                   Assert.True(Forms.Form4.Visible)
                   Assert.Equal({"한진택배", "612345678902", "1588-0011", "http://hanex.hanjin.co.kr/"}, Shown())
               End Sub)
    End Sub

    <Fact>
    Sub IlogenLookupListsTheParcelAndItsRowsOpenTheDetailGetAndManualLookup()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Lookup("로젠택배", "412345678901")
                   Dim ilogen = Forms.Paecel_ilogen
                   Assert.True(ilogen.Visible)
                   ' Label2 and Label3 both hold the first event's date, since the page uses it
                   ' for both 접수일 and 집하일.
                   Assert.Equal({"412345678901", "2026-12-10", "2026-12-10", "이영희", "김민수", "서울특별시 중구 세종대로 110"},
                                {ilogen.Label1.Text, ilogen.Label2.Text, ilogen.Label3.Text, ilogen.Label4.Text, ilogen.Label5.Text, ilogen.Label6.Text})
                   ' 날짜, 사업장, 연락처, 작업상태
                   Dim rows = First.Select(Function(r) r.Split("|"c)).Select(Function(c) Join({c(0), c(1), c(3), c(2)}, "|")).ToArray()
                   ' The page puts the phone inside the place link's script, yet the list gives it
                   ' its own column.
                   Assert.Equal(rows, Ui.Rows(ilogen.ListView1))
                   ' Row 2 is the third event; the detail window shows place, phone, status, then
                   ' time.
                   ClickRow(ilogen.ListView1, 2, "OnMouseDoubleClick")
                   Dim info = Forms.Parcel_Info_ilogen
                   Assert.True(info.Visible)
                   Assert.Equal({"부산해운대", "051-987-6543", "배송완료", "2026-12-11 13:05"}, {info.TextBox0.Text, info.TextBox1.Text, info.TextBox2.Text, info.TextBox3.Text})
                   ilogen.TextBox1.Text = "612345678902"
                   ilogen.Button1.PerformClick()
                   Assert.Equal("2026-12-13 08:15|대구중구|053-777-3434|배송출발", Ui.Rows(ilogen.ListView1).Last())
                   ilogen.Button2.PerformClick()
                   Assert.True(Forms.Form4.Visible)
                   Assert.Equal({"로젠택배", "612345678902", "1588-9988", "http://www.ilogen.com/"}, Shown())
               End Sub)
    End Sub

    <Fact>
    Sub CjAndCvsnetLookupsListTheParcelInParcelCjAndSaveAsCj()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Lookup("CJ대한통운", "412345678901")
                   Assert.True(Forms.Parcel_CJ.Visible)
                   Assert.Equal("412345678901", Forms.Parcel_CJ.TextBox1.Text)
                   Assert.Equal(First, Rows(Forms.Parcel_CJ.ListView1))
                   ' A CVSnet lookup reuses Parcel_CJ, replacing its rows with Second.
                   Lookup("CVSnet 편의점택배", "612345678902")
                   Assert.Equal(Second, Rows(Forms.Parcel_CJ.ListView1))
                   ' The saved row names CJ대한통운, not the courier that was picked.
                   Assert.StartsWith("||CJ대한통운|612345678902|", Rows(Forms.Form1.ListView1)(1))
                   Assert.False(Forms.Form4.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub LotteLookupListsTheParcelInParcelHydexAndFillsForm4WithoutShowingIt()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Lookup("롯데택배", "412345678901")
                   Assert.True(Forms.Parcel_Hydex.Visible)
                   Assert.Equal(First, Rows(Forms.Parcel_Hydex.ListView1))
                   Assert.False(Forms.Form4.Visible)
                   ' Form4 is filled with the 롯데택배 details even though only Parcel_Hydex is shown.
                   Assert.Equal({"롯데택배", "412345678901", "1588-2121", "http://www.hlc.co.kr/"}, Shown())
               End Sub)
    End Sub

    <Fact>
    Sub UnknownNumbersAndARefusedConnectionGiveTheAutomaticLookupFailureMessage()
        ' Kept so the proxy is restored for the tests that follow.
        Dim standIn = WebRequest.DefaultWebProxy
        Ui.Run(Sub()
                   Ui.Fresh()
                   ' One OK for each failure message: four unknown numbers, then four refused
                   ' connections.
                   Ui.Answer("OK", "OK", "OK", "OK", "OK", "OK", "OK", "OK")
                   Dim couriers = {"한진택배", "로젠택배", "CJ대한통운", "롯데택배"}
                   For Each courier In couriers
                       ' An unknown number gets a page without the markers the windows split on,
                       ' so each one shows the failure message.
                       Lookup(courier, "999")
                   Next
                   ' Nothing listens on a port just let go, so each request is refused.
                   Dim closed As New TcpListener(IPAddress.Loopback, 0)
                   closed.Start()
                   closed.Stop()
                   ' WebClient uses WebRequest.DefaultWebProxy by default, so every lookup now
                   ' goes to the closed port.
                   WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", CType(closed.LocalEndpoint, IPEndPoint).Port)
                   Try
                       For Each courier In couriers
                           Lookup(courier, "412345678901")
                       Next
                   Finally
                       ' Restored in Finally so a failing lookup does not leave later tests on the
                       ' dead proxy.
                       WebRequest.DefaultWebProxy = standIn
                   End Try
                   Assert.Equal(8, Seen.Where(Function(s) s.StartsWith("자동조회 실패|운송장 자동조회에 실패하였습니다.")).Count())
                   ' The 한진택배 window still shows the number even though its lookup failed.
                   Assert.Equal("412345678901", Forms.Parcel_Hajin.Label1.Text)
                   ' Each window clears its list before the request, so a failure leaves it empty.
                   Assert.Empty(Forms.Parcel_Hajin.ListView1.Items)
                   Assert.Empty(Forms.Paecel_ilogen.ListView1.Items)
                   Assert.Empty(Forms.Parcel_CJ.ListView1.Items)
                   Assert.Empty(Forms.Parcel_Hydex.ListView1.Items)
               End Sub)
    End Sub
End Class
