' The CSV features: 백업, 불러오기 and .CSV 대량등록 (Form5), each through its file dialog.
<Collection("UI")>
Public Class BackupTests
    Implements IDisposable

    ''' <summary>
    ''' Each test calls Start for a fresh program with one saved row and a two-row CSV in this
    ''' folder, queues the answers for the dialogs a click will raise with Ui.Answer, then checks
    ''' the messages in Seen, the list rows and Par.ini. Each test gets its own random temp folder
    ''' here.
    ''' </summary>
    Private ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    ''' <summary>
    ''' Par.ini keeps memo, courier, number, date, status, direction and sender joined by ˇ, while
    ''' the list shows them as memo, sender, courier, number, status, direction, date.
    ''' </summary>
    Private Const Saved = "메모ˇ한진택배ˇ111ˇ26-12-01 10:00ˇ배송중ˇ받는택배ˇ보낸이" & vbCrLf
    ''' <summary>
    ''' Same field order as Par.ini but with commas; the 현대택배 row comes back as 롯데택배 in both the
    ''' list and Par.ini.
    ''' </summary>
    Private Const Csv = "가,CJ대한통운,201,26-12-05 09:00,배송중,받는택배,갑" & vbCrLf & "나,현대택배,202,26-12-06 10:00,배송완료,보내는택배,을" & vbCrLf

    ''' <summary>
    ''' xUnit disposes the class instance after each test, so each test's folder and files are
    ''' removed once it ends.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>
    ''' Writing Par.ini after Ui.Fresh and before Show makes Form1 open with just the one Saved row;
    ''' the returned path is the CSV to pick in an open dialog.
    ''' </summary>
    Private Function Start() As String
        Ui.Fresh()
        File.WriteAllText(ParIni, Saved)
        Forms.Form1.Show()
        Dim csvFile = Path.Combine(Folder, "list.csv")
        File.WriteAllText(csvFile, Csv)
        Return csvFile
    End Function

    <Fact>
    Sub BackupWritesTheListInParIniFieldOrderAsUtf8CsvAndSaysSoWhenTheFileCannotBeWritten()
        Ui.Run(Sub()
                   Start()
                   ' First a file that another program holds open.
                   Dim held = Path.Combine(Folder, "held.csv")
                   ' FileShare.None keeps the file locked while the backup runs, so the write
                   ' fails and the message names the path.
                   Using open As New FileStream(held, FileMode.Create, FileAccess.Write, FileShare.None)
                       Ui.Answer("Save|" & held, "OK", "OK")
                       Forms.Form1.BackupButton1.PerformClick()
                   End Using
                   Assert.Equal("백업 실패|백업에 실패하였습니다." & vbCrLf & "저장위치: " & held, Seen.Last())
                   ' A new window, whose file dialog has no file name from before to open at.
                   Start()
                   Dim backup = Path.Combine(Folder, "backup.csv")
                   Ui.Answer("Save|" & backup, "OK")
                   Forms.Form1.BackupButton1.PerformClick()
                   ' File.ReadAllText drops the UTF-8 byte order mark checked next, and the text
                   ' is Saved with commas, so the backup keeps Par.ini's field order, not the
                   ' list's.
                   Assert.Equal(Saved.Replace("ˇ", ","), File.ReadAllText(backup))
                   Assert.Equal({&HEF, &HBB, &HBF}, File.ReadAllBytes(backup).Take(3).Select(Function(b) CInt(b)))
                   Assert.Equal("요청한 작업이 성공적으로 완료됨.|백업이 완료되었습니다." & vbCrLf & "저장위치: " & backup, Seen.Last())
               End Sub)
    End Sub

    <Fact>
    Sub LoadReplacesTheListOnYesSaysAppendIsNotReadyOnNoAndDoesNothingOnCancel()
        Ui.Run(Sub()
                   Dim csvFile = Start()
                   ' First click: file chosen, then Cancel on the question; second click: file
                   ' chosen, No, then OK on the not-ready message.
                   Ui.Answer("Open|" & csvFile, "Cancel", "Open|" & csvFile, "No", "OK")
                   Forms.Form1.LoadButton2.PerformClick()
                   Forms.Form1.LoadButton2.PerformClick()
                   Assert.Equal("기능준비중|이어쓰기 기능 구현 준비중입니다.", Seen.Last())
                   ' Neither Cancel nor No touches the list.
                   Assert.Equal({"메모|보낸이|한진택배|111|배송중|받는택배|26-12-01 10:00"}, Rows(Forms.Form1.ListView1))

                   Ui.Answer("Open|" & csvFile, "Yes", "OK")
                   Forms.Form1.LoadButton2.PerformClick()
                   ' Yes replaces the one saved row with both CSV rows, 현대택배 shown as 롯데택배.
                   Assert.Equal({"가|갑|CJ대한통운|201|배송중|받는택배|26-12-05 09:00", "나|을|롯데택배|202|배송완료|보내는택배|26-12-06 10:00"}, Rows(Forms.Form1.ListView1))
                   Assert.Equal(Csv.Replace(",", "ˇ").Replace("현대택배", "롯데택배"), File.ReadAllText(ParIni))
               End Sub)
    End Sub

    <Fact>
    Sub BulkRegistrationAddsTheCsvRowsAfterTheListAndNothingWhenCancelled()
        Ui.Run(Sub()
                   Dim csvFile = Start()
                   Forms.Form1.Button4.PerformClick()
                   Assert.True(Forms.Form5.Visible)
                   ' The first click cancels the file dialog and leaves Form5 open; the second
                   ' opens the CSV.
                   Ui.Answer("Cancel", "Open|" & csvFile)
                   Forms.Form5.Button1.PerformClick()
                   Assert.Single(Forms.Form1.ListView1.Items)
                   Forms.Form5.Button1.PerformClick()
                   Assert.Equal({"메모", "가", "나"}, Forms.Form1.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                   ' The CSV rows are appended after the saved row and Par.ini is rewritten with
                   ' ˇ.
                   Assert.Equal(Saved & Csv.Replace(",", "ˇ").Replace("현대택배", "롯데택배"), File.ReadAllText(ParIni))
                   Assert.False(Forms.Form5.Visible)
               End Sub)
    End Sub
End Class
