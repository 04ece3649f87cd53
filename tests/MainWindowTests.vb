Imports System.Reflection
Imports System.Text

' The main window's own features: start, input checks, the saved list and its editing, hints, helpers.
<Collection("UI")>
Public Class MainWindowTests
    ''' <summary>
    ''' Each test starts from Ui.Fresh, writes Par.ini where it needs saved rows, shows Form1 and
    ''' drives its buttons and lists, answering queued dialogs through Ui.Answer and checking
    ''' messages in Seen. Saved holds two rows in Par.ini field order; 현대택배 in the first loads as
    ''' 롯데택배.
    ''' </summary>
    Private Const Saved = "메모ˇ현대택배ˇ111ˇ26-12-01 10:00ˇ배송중ˇ받는택배ˇ보낸이" & vbCrLf & "메모2ˇ한진택배ˇ222ˇ26-12-02 11:00ˇ배송완료ˇ보내는택배ˇ보낸이2" & vbCrLf

    <Fact>
    Sub StartMakesAnEmptyParIniAndFillsTheCourierList()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Forms.Form1.Show()
                   ' Showing Form1 with no Par.ini creates it empty.
                   Assert.Equal("", File.ReadAllText(ParIni))
                   ' 22 couriers in the combo box, CJ대한통운 first.
                   Assert.Equal(22, Forms.Form1.Company.Items.Count)
                   Assert.Equal("CJ대한통운", Forms.Form1.Company.Items(0))
                   Assert.Empty(Forms.Form1.ListView1.Items)
               End Sub)
    End Sub

    <Fact>
    Sub ParIniRowsLoadInColumnOrderWithHyundaiAsLotteAndSaveBackInFileOrder()
        Ui.Run(Sub()
                   Ui.Fresh()
                   File.WriteAllText(ParIni, Saved & vbCrLf & "뒤ˇ한진택배ˇ333ˇ26-12-03 12:00ˇ배송중ˇ받는택배ˇ보낸이3" & vbCrLf)
                   Forms.Form1.Show()
                   ' Loading stops at the first blank line.
                   Assert.Equal({"메모|보낸이|롯데택배|111|배송중|받는택배|26-12-01 10:00", "메모2|보낸이2|한진택배|222|배송완료|보내는택배|26-12-02 11:00"}, Rows(Forms.Form1.ListView1))
                   ' ParSave writes the rows back in Par.ini field order with 롯데택배 in place of
                   ' 현대택배, and the row after the blank line is gone.
                   Forms.Form1.ParSave()
                   Assert.Equal(Saved.Replace("현대택배", "롯데택배"), File.ReadAllText(ParIni))
               End Sub)
    End Sub

    <Fact>
    Sub LookupWithoutCourierOrNumberOrWithAnUnknownCourierGivesItsMessageAndNoRow()
        Ui.Run(Sub()
                   Ui.Fresh()
                   ' One OK for each of the three messages.
                   Ui.Answer("OK", "OK", "OK")
                   ' The prompt text in the combo box counts as no courier chosen.
                   Lookup("회사를 선택해주세요.", "123")
                   Lookup("우체국택배", "")
                   Lookup("동네택배", "123")
                   Assert.Equal({"필수정보 미입력|조회할 회사를 선택해주세요.", "필수정보 미입력|운송장 번호를 입력해주세요.",
                                 "조회 서비스 미지원|선택하신 '동네택배' 회사는 조회서비스 준비중입니다."}, Seen)
                   Assert.Empty(Forms.Form1.ListView1.Items)
               End Sub)
    End Sub

    <Fact>
    Sub LookupAddsASavedRowAndADoubleClickLooksItUpAgainWithoutAddingOne()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Forms.Form1.Show()
                   Forms.Form1.memo.Text = "선물"
                   Forms.Form1.sender_.Text = "엄마"
                   ' RadioButton1 saves the row as 보내는택배; a new row starts as 배송중.
                   Forms.Form1.RadioButton1.Checked = True
                   Lookup("우체국택배", "1234567890123")
                   Dim row = Rows(Forms.Form1.ListView1).Single()
                   Assert.StartsWith("선물|엄마|우체국택배|1234567890123|배송중|보내는택배|", row)
                   ' The date column is set at lookup, so it is read back from the row to check
                   ' Par.ini.
                   Assert.Equal(Join({"선물", "우체국택배", "1234567890123", row.Split("|"c)(6), "배송중", "보내는택배", "엄마"}, "ˇ") & vbCrLf, File.ReadAllText(ParIni))
                   ' After a lookup the courier returns to its prompt and the other inputs are
                   ' emptied.
                   Assert.Equal({"회사를 선택해주세요.", "", "", ""}, {Forms.Form1.Company.Text, Forms.Form1.PerNum_Text.Text, Forms.Form1.memo.Text, Forms.Form1.sender_.Text})
                   Assert.True(Forms.Form4.Visible)
                   Forms.Form4.Close()

                   ' A double-click looks the row up again without adding a row.
                   ClickRow(Forms.Form1.ListView1, 0, "OnMouseDoubleClick")
                   Assert.Single(Forms.Form1.ListView1.Items)
                   Assert.True(Forms.Form4.Visible)
                   Assert.Equal("1234567890123", Forms.Form4.운송장번호.Text)
               End Sub)
    End Sub

    <Fact>
    Sub RightClickOpensTheEditorFilledFromTheRowAndConfirmWritesItBack()
        Ui.Run(Sub()
                   Ui.Fresh()
                   File.WriteAllText(ParIni, Saved)
                   Forms.Form1.Show()
                   ClickRow(Forms.Form1.ListView1, 1, "OnMouseClick", MouseButtons.Right)
                   Dim editor = Forms.Edit_Data
                   Assert.True(editor.Visible)
                   ' Label1 holds the row index, 1 for the second row.
                   Assert.Equal({"1", "메모2", "보낸이2", "한진택배", "222"}, {editor.Label1.Text, editor.memo.Text, editor.sender_.Text, editor.Company.Text, editor.PerNum_Text.Text})
                   ' Checked CheckBox1 goes with 배송완료 and RadioButton1 with 보내는택배; unchecking it
                   ' and choosing RadioButton2 give 배송중 and 받는택배.
                   Assert.True(editor.CheckBox1.Checked)
                   Assert.True(editor.RadioButton1.Checked)
                   editor.memo.Text = "고친메모"
                   editor.CheckBox1.Checked = False
                   editor.RadioButton2.Checked = True
                   ' The item is found by its start, 롯데.
                   editor.Company.SelectedItem = editor.Company.Items.Cast(Of String).Single(Function(c) c.StartsWith("롯데"))
                   editor.PerNum_Text.Text = "612345678902"
                   editor.Button1.PerformClick()
                   Assert.StartsWith("고친메모|보낸이2|롯데택배|612345678902|배송중|받는택배|", Rows(Forms.Form1.ListView1)(1))
                   Assert.StartsWith("고친메모ˇ롯데택배ˇ612345678902ˇ", File.ReadAllLines(ParIni)(1))

                   ' The OK is queued but never used: Seen stays empty because the 롯데택배 lookup
                   ' finds the parcel and shows no message.
                   Ui.Answer("OK")
                   ClickRow(Forms.Form1.ListView1, 1, "OnMouseDoubleClick")
                   Assert.Empty(Seen)
                   ' The edited row now looks up 612345678902 in Parcel_Hydex.
                   Assert.Equal("2026-12-12 10:30|인천남동|집하|032-555-1212", Rows(Forms.Parcel_Hydex.ListView1).First())
               End Sub)
    End Sub

    <Fact>
    Sub SelectedDeleteRemovesTheCheckedRowsAndSaves()
        Ui.Run(Sub()
                   Ui.Fresh()
                   File.WriteAllText(ParIni, Saved)
                   Forms.Form1.Show()
                   ' Only checked rows are deleted, whatever the selection.
                   Forms.Form1.ListView1.Items(0).Checked = True
                   Forms.Form1.Delete.PerformClick()
                   Assert.Equal("메모2", Forms.Form1.ListView1.Items.Cast(Of ListViewItem).Single().Text)
                   ' Par.ini keeps only the second saved line.
                   Assert.Equal(Saved.Split({vbCrLf}, StringSplitOptions.None)(1) & vbCrLf, File.ReadAllText(ParIni))
               End Sub)
    End Sub

    <Fact>
    Sub DeleteAllClearsTheListOnlyAfterYes()
        Ui.Run(Sub()
                   Ui.Fresh()
                   File.WriteAllText(ParIni, Saved)
                   Forms.Form1.Show()
                   ' No on the first click keeps the list; Yes on the second clears it, then OK
                   ' closes the done message.
                   Ui.Answer("No", "Yes", "OK")
                   Forms.Form1.SaveButton.PerformClick()
                   Assert.Equal(2, Forms.Form1.ListView1.Items.Count)
                   Forms.Form1.SaveButton.PerformClick()
                   Assert.Empty(Forms.Form1.ListView1.Items)
                   ' Clearing the list empties Par.ini as well.
                   Assert.Equal("", File.ReadAllText(ParIni))
                   Assert.Equal("삭제완료|요청이 정상적으로 처리되었습니다.", Seen.Last())
               End Sub)
    End Sub

    <Fact>
    Sub ChoosingACourierShowsItsNumberHintOrClearsIt()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Forms.Form1.Show()
                   ' Choosing EMS shows its number format hint; Fedex has none, so the label is
                   ' cleared.
                   Forms.Form1.Company.Text = "EMS"
                   Assert.Equal("예) EE123456789KR (13자리)", Forms.Form1.Label4.Text)
                   Forms.Form1.Company.Text = "Fedex"
                   Assert.Equal("", Forms.Form1.Label4.Text)
               End Sub)
    End Sub

    <Fact>
    Sub ProgramInformationOpensForm3WithItsText()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Forms.Form1.Show()
                   Forms.Form1.Button3.PerformClick()
                   Assert.True(Forms.Form3.Visible)
                   Assert.Contains("택배", Forms.Form3.TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Base64AndAesHelpersGiveTheValueBack()
        Ui.Run(Sub()
                   Dim main = Forms.Form1
                   Assert.Equal("택배 조회", main.Base64De(main.base64En("택배 조회")))
                   ' The AES helpers leave their results in the private fields encry and decry,
                   ' read here by reflection.
                   Dim field = Function(name As String) CStr(GetType(택배조회_프로그램.Form1).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(main))
                   ' The encrypted text lands in encry, which must differ from the plain text.
                   main.AES_Encrypt("운송장 412345678901", "비밀", "saltsalt")
                   Assert.NotEqual("운송장 412345678901", field("encry"))
                   ' Decrypting encry with the same password and salt must put the plain text back
                   ' in decry.
                   main.AES_Decrypt(field("encry"), "비밀", "saltsalt")
                   Assert.Equal("운송장 412345678901", field("decry"))
               End Sub)
    End Sub
End Class
