Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Net.Mail

Public Class Form1

    ''' <summary>
    ''' AES_Encrypt and AES_Decrypt write their results into encry and decry, replacing whatever
    ''' these hold.
    ''' </summary>
    Dim encry As String = "UGFyY2VsU2NyaXB0RGF0YUJhc2VBMTIzNA=="
    Dim decry As String = ""
    Dim apass As String = ""
    Dim Ukey As String = "UGFyY2VsVXBkYWVyVjE="
    Dim Udata As String = ""

    Public ParNum As String
    Public ComData As String
    Public Info1 As String
    Dim FromList As String
    Dim ListT3 As String

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Par.ini sits in the executable's folder.
        Call ParLoad(My.Application.Info.DirectoryPath & "\Par.ini")

        ' Lookup and Company_SelectedIndexChanged compare the combo text against these exact
        ' strings. Renaming an item here means renaming its branch there.
        Company.Items.Add("CJ대한통운")
        Company.Items.Add("CVSnet 편의점택배")
        Company.Items.Add("EMS")
        Company.Items.Add("우체국택배")
        Company.Items.Add("한진택배")
        Company.Items.Add("롯데택배")
        Company.Items.Add("DHL")
        Company.Items.Add("KGB택배")
        Company.Items.Add("일양로지스")
        Company.Items.Add("로젠택배")
        Company.Items.Add("KG로지스")
        Company.Items.Add("Fedex")
        Company.Items.Add("대신택배")
        Company.Items.Add("경동택배")
        Company.Items.Add("합동택배")
        Company.Items.Add("TNT Express")
        Company.Items.Add("i-parcel")
        Company.Items.Add("APEX(ECMS Express)")
        Company.Items.Add("UPS")
        Company.Items.Add("천일택배")

        Company.Items.Add("Yamato Japan")
        Company.Items.Add("Sagawa Express")


    End Sub
    ''' <summary>
    ''' Both helpers use UTF-8, so Base64De(base64En(s)) returns s. Base64De throws FormatException
    ''' on text that is not valid Base64.
    ''' </summary>
    Public Function base64En(ByVal Content As String)

        Dim bytes As Byte() = System.Text.Encoding.UTF8.GetBytes(Content)

        Return Convert.ToBase64String(bytes)

    End Function
    Public Function Base64De(ByVal Content As String)
        Dim b As Byte() = Convert.FromBase64String(Content)

        Return System.Text.Encoding.UTF8.GetString(b)
    End Function

    ''' <summary>
    ''' Writes its result to encry instead of returning it, and an empty or Nothing PlainText gives
    ''' "". Encrypt and decrypt must share password, salt, hash name, iteration count and IV, or
    ''' decryption fails.
    ''' </summary>
    Sub AES_Encrypt(PlainText As String, Password As String, salt As String)
        Dim HashName As String = "SHA1"
        Dim PasswordIterations As Integer = 2
        ' Used as the CBC IV. Its 16 ASCII characters give the 16 bytes that Rijndael's default
        ' 128-bit block needs. AES_Decrypt holds the same string.
        Dim saltValue As String = "ParcelScrtpyrt12"
        ' 256 / 8 = 32 key bytes, which selects AES-256.
        Dim KeySize As Integer = 256
        If String.IsNullOrEmpty(PlainText) Then
            encry = ""
            Exit Sub
        End If

        Dim saltValueBytes As Byte() = System.Text.Encoding.ASCII.GetBytes(saltValue)
        ' salt is read as ASCII, so any non-ASCII character in it becomes '?'.
        Dim saltBytes() As Byte = System.Text.Encoding.ASCII.GetBytes(salt)

        ' Convert our plain text into a byte array.
        ' Let us assume that plain text contains UTF8-encoded characters.
        Dim plainTextBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(PlainText)

        ' First, we must create a password, from which the key will be derived.
        ' This password will be generated from the specified passphrase and 
        ' salt value. The password will be created using the specified hash 
        ' algorithm. Password creation can be done in several iterations.
        Dim password2 As PasswordDeriveBytes = New PasswordDeriveBytes(Password, saltBytes, HashName, PasswordIterations)

        ' Convert key size to bytes.
        Dim keyBytes() As Byte = password2.GetBytes(KeySize / 8)


        ' Initialize AES object.
        Dim symmetricKey As New RijndaelManaged
        symmetricKey.Mode = CipherMode.CBC

        Dim cipherTextBytes() As Byte = Nothing

        ' Generate encryptor.
        Using encryptor2 As ICryptoTransform = symmetricKey.CreateEncryptor(keyBytes, saltValueBytes)

            ' Create memory stream.
            Using memoryStream As New MemoryStream()

                ' Define cryptographic stream (always use write mode)
                Using cryptoStream As New CryptoStream(memoryStream, encryptor2, CryptoStreamMode.Write)

                    ' Start encrypting.
                    cryptoStream.Write(plainTextBytes, 0, plainTextBytes.Length)

                    ' Finish encrypting.
                    cryptoStream.FlushFinalBlock()

                    ' Convert our encrypted data from a memory stream into a byte array.
                    cipherTextBytes = memoryStream.ToArray()

                    ' Close both streams.
                    memoryStream.Close()
                    cryptoStream.Close()
                End Using
            End Using
        End Using

        ' Dispose the SymettricAlgorithm instance to remove key material from the memory.
        symmetricKey.Clear()

        ' Convert encrypted data into a base64-encoded string.
        encry = Convert.ToBase64String(cipherTextBytes)

    End Sub


    ''' <summary>
    ''' Writes the result to decry, and an empty or Nothing CipherText gives "". Invalid Base64
    ''' throws FormatException, and a mismatched password, salt or IV usually fails when the padding
    ''' is checked. This method handles neither.
    ''' </summary>
    Sub AES_Decrypt(CipherText As String, password As String, salt As String)
        Dim HashName As String = "SHA1"
        Dim PasswordIterations As Integer = 2
        Dim saltValue As String = "ParcelScrtpyrt12"
        Dim KeySize As Integer = 256
        If String.IsNullOrEmpty(CipherText) Then
            decry = ""
            Exit Sub
        End If

        ' Convert strings into byte arrays.
        ' Let us assume that strings only contain ASCII codes.
        ' If strings include Unicode characters, use Unicode, UTF7, or UTF8
        ' encoding.

        Dim saltValueBytes As Byte() = System.Text.Encoding.ASCII.GetBytes(saltValue)
        Dim saltBytes() As Byte = System.Text.Encoding.ASCII.GetBytes(salt)




        ' Convert our cipher text into a byte array.
        Dim cipherTextBytes As Byte() = Convert.FromBase64String(CipherText)


        ' First, we must create a password, from which the key will be 
        ' derived. This password will be generated from the specified 
        ' passphrase and salt value. The password will be created using
        ' the specified hash algorithm. Password creation can be done in
        ' several iterations.
        Dim password2 As PasswordDeriveBytes = New PasswordDeriveBytes(password, saltBytes, HashName, PasswordIterations)


        ' Use the password to generate pseudo-random bytes for the encryption
        ' key. Specify the size of the key in bytes (instead of bits).
        Dim keyBytes() As Byte = password2.GetBytes(KeySize / 8)


        ' Create uninitialized Rijndael encryption object.
        Dim symmetricKey As New RijndaelManaged
        symmetricKey.Mode = CipherMode.CBC

        ' Since at this point we don't know what the size of decrypted data
        ' will be, allocate the buffer long enough to hold ciphertext;
        ' plaintext is never longer than ciphertext.
        Dim plainTextBytes(cipherTextBytes.Length - 1) As Byte
        Dim decryptedByteCount As Integer = 0

        ' Generate decryptor from the existing key bytes and initialization 
        ' vector. Key size will be defined based on the number of the key 
        ' bytes.
        Using decryptor As ICryptoTransform = symmetricKey.CreateDecryptor(keyBytes, saltValueBytes)

            ' Define memory stream which will be used to hold encrypted data.
            Using memoryStream As New MemoryStream(cipherTextBytes)

                ' Define cryptographic stream.
                Using cryptoStream As New CryptoStream(memoryStream, decryptor, CryptoStreamMode.Read)

                    ' Start decrypting.
                    decryptedByteCount = cryptoStream.Read(plainTextBytes,
                                                           0,
                                                           plainTextBytes.Length)
                    ' Close both streams.
                    memoryStream.Close()
                    cryptoStream.Close()
                End Using
            End Using
        End Using

        ' Dispose the SymettricAlgorithm instance to remove key material from 
        ' the memory.
        symmetricKey.Clear()
        ' Only the bytes actually read are decoded, and the rest of the buffer is ignored.
        decry = System.Text.Encoding.UTF8.GetString(plainTextBytes, 0, decryptedByteCount)
    End Sub


    Sub Lookup()

        ParNum = Me.PerNum_Text.Text
        ComData = Company.Text

        ' This is the placeholder text the combo box starts with and is reset to at the end, so it
        ' means no company was chosen. Any other text that matches no branch below reaches the
        ' unsupported-company message.
        If ComData = "회사를 선택해주세요." Then
            MsgBox("조회할 회사를 선택해주세요.", vbExclamation, "필수정보 미입력")

            Exit Sub
        End If
        If ParNum = "" Then
            MsgBox("운송장 번호를 입력해주세요.", vbExclamation, "필수정보 미입력")

            Exit Sub
        End If
        If ComData = "CJ대한통운" Then


LoadMe:

            Form4.회사명.Text = ComData
            Form4.운송장번호.Text = ParNum
            Form4.고객센터.Text = "1588-1255"
            Form4.홈페이지.Text = "http://www.doortodoor.co.kr/"
            ' Info1 keeps the text of the last looked-up company, and 고객센터_Click shows it.
            Info1 = "고객지원 센터 업무시간 (전화)" & vbCrLf & "CJ 대한통운(1588-1255)" & vbCrLf & "> 월~금 08:00~18:00" & vbCrLf & "> 토 09:00~13:00" & vbCrLf & "* 고객지원 센터 업무시간은 다를 수 있음"




            Parcel_CJ.TextBox1.Text = ParNum
            Parcel_CJ.Get_Parcel(ParNum)

            Parcel_CJ.Show()


        ElseIf ComData = "CVSnet 편의점택배" Then
            ' CVSnet parcels are looked up through the CJ branch. ComData is rewritten first, so
            ' the saved row records "CJ대한통운".
            ComData = "CJ대한통운"
            GoTo LoadMe





        ElseIf ComData = "우체국택배" Then
            Form4.회사명.Text = ComData
            Form4.운송장번호.Text = ParNum
            Form4.고객센터.Text = "1588-1300"
            Form4.홈페이지.Text = "http://parcel.epost.go.kr/"
            Info1 = "고객지원 센터 업무시간 (전화)" & vbCrLf & "우체국택배(1588-1300)" & vbCrLf & "> 평  일: 09:00~18:00" & vbCrLf & "> 토요일: 09:00~13:00" & vbCrLf & "* 고객지원 센터 업무시간은 다를 수 있음"


            Form4.web.Navigate("http://service.epost.go.kr/trace.RetrieveRegiPrclDeliv.postal?sid1=" & ParNum)

        ElseIf ComData = "롯데택배" Then
            Form4.회사명.Text = ComData
            Form4.운송장번호.Text = ParNum
            Form4.고객센터.Text = "1588-2121"
            Form4.홈페이지.Text = "http://www.hlc.co.kr/"
            Info1 = "고객지원 센터 업무시간 (전화)" & vbCrLf & "롯데택배(1588-2121)" & vbCrLf & "> 평  일: 09:00~18:00" & vbCrLf & "> 토요일: 09:00~13:00" & vbCrLf & "* 고객지원 센터 업무시간은 다를 수 있음"
            Form4.web.Navigate("http://www.hydex.net/ehydex/jsp/home/distribution/tracking/tracingView.jsp?InvNo=" & ParNum)

            Parcel_Hydex.TextBox1.Text = ParNum
            Parcel_Hydex.Get_Parcel(ParNum)

            Parcel_Hydex.Show()

        ElseIf ComData = "한진택배" Then
            Form4.회사명.Text = ComData
            Form4.운송장번호.Text = ParNum
            Form4.고객센터.Text = "1588-0011"
            Form4.홈페이지.Text = "http://hanex.hanjin.co.kr/"
            Info1 = "고객지원 센터 업무시간 (전화)" & vbCrLf & "한진택배(1588-0011)" & vbCrLf & "> 평  일: 09:00~18:00" & vbCrLf & "> 토요일: 09:00~13:00" & vbCrLf & "(모바일 고객센터만 운영/ 문자상담시간: 09:00 ~ 12:00)" & vbCrLf & "* 고객지원 센터 업무시간은 다를 수 있음"


            Parcel_Hajin.TextBox1.Text = ParNum
            Parcel_Hajin.Get_Parcel(ParNum)

            Parcel_Hajin.Show()
        ElseIf ComData = "EMS" Then
            Form4.회사명.Text = ComData
            Form4.운송장번호.Text = ParNum
            Form4.고객센터.Text = "1588-1300"
            Form4.홈페이지.Text = "http://ems.epost.go.kr/"
            Info1 = "고객지원 센터 업무시간 (전화)" & vbCrLf & "우편고객만족센터(1588-1300)" & vbCrLf & "> 평  일: 09:00~18:00" & vbCrLf & "> 토요일:  09:00~13:00" & vbCrLf & "해외고객: 82-2-2108-9895" & vbCrLf & ">평  일: 09:00~18:00" & vbCrLf & ">토요일: 휴무" & vbCrLf & "* 고객지원 센터 업무시간은 다를 수 있음"
            Form4.web.Navigate("http://service.epost.go.kr/trace.RetrieveEmsTrace.postal?ems_gubun=E&POST_CODE=" & ParNum)


        ElseIf ComData = "DHL" Then
            Form4.회사명.Text = ComData
            Form4.운송장번호.Text = ParNum
            Form4.고객센터.Text = "1588-0001"
            Form4.홈페이지.Text = "http://www.dhl.co.kr/ko.html"
            Info1 = "고객지원 센터 업무시간 (전화)" & vbCrLf & "DHL Korea(1588-0001)" & vbCrLf & "비상 연락번호: 02-716-0001" & vbCrLf & "> 연중무휴 24시간 운영" & vbCrLf & "* 고객지원 센터 업무시간은 다를 수 있음"
            Form4.web.Navigate("http://www.dhl.co.kr/ko/express/tracking.html?brand=DHL&AWB=" & ParNum)

        ElseIf ComData = "KGB택배" Then
            Form4.회사명.Text = ComData
            Form4.운송장번호.Text = ParNum
            Form4.고객센터.Text = "1577-4577"
            Form4.홈페이지.Text = "http://www.kgbls.co.kr/"
            Info1 = "고객지원 센터 업무시간 (전화)" & vbCrLf & "KGB택배(1577-4577)" & vbCrLf & "* 고객지원 센터 업무시간은 다를 수 있음"
            Form4.web.Navigate("http://www.kgbls.co.kr/sub5/trace.asp?f_slipno=" & ParNum)

        ElseIf ComData = "일양로지스" Then
            Form4.회사명.Text = ComData
            Form4.운송장번호.Text = ParNum
            Form4.고객센터.Text = "1588-0002"
            Form4.홈페이지.Text = "http://www.ilyanglogis.com/"
            Info1 = "고객지원 센터 업무시간 (전화)" & vbCrLf & "일양로지스(1588-0002)" & vbCrLf & "* 고객지원 센터 업무시간은 다를 수 있음"
            Form4.web.Navigate("http://www.ilyanglogis.com/functionality/tracking_result.asp?hawb_no=" & ParNum)

        ElseIf ComData = "로젠택배" Then
            Form4.회사명.Text = ComData
            Form4.운송장번호.Text = ParNum
            Form4.고객센터.Text = "1588-9988"
            Form4.홈페이지.Text = "http://www.ilogen.com/"
            Info1 = "고객지원 센터 업무시간 (전화)" & vbCrLf & "로젠택배(1588-9988)" & vbCrLf & "* 고객지원 센터 업무시간은 다를 수 있음"
            Form4.web.Navigate("http://www.ilogen.com/mobile/trace_r.asp?gubun=slipno&value1=" & ParNum)

            Paecel_ilogen.TextBox1.Text = ParNum
            Paecel_ilogen.Get_Parcel(ParNum)

            Paecel_ilogen.Show()
        ElseIf ComData = "KG로지스" Then
            Form4.회사명.Text = ComData
            Form4.운송장번호.Text = ParNum
            Form4.고객센터.Text = "1588-0123"
            Form4.홈페이지.Text = "http://www.kglogis.co.kr/"
            Info1 = "고객지원 센터 업무시간 (전화)" & vbCrLf & "KG로지스 택배(1588-0123)" & vbCrLf & "평  일: 오전9시 ~ 오후6시" & vbCrLf & "토요일: 오전9시 ~ 오후3시" & vbCrLf & "공휴일, 휴일 휴무" & vbCrLf & "* 고객지원 센터 업무시간은 다를 수 있음"
            Form4.web.Navigate("http://www.kglogis.co.kr/contents/waybill.jsp?item_no=" & ParNum)
        ElseIf ComData = "Fedex" Then
            Form4.회사명.Text = ComData
            Form4.운송장번호.Text = ParNum
            Form4.고객센터.Text = "080-023-8000"
            Form4.홈페이지.Text = "http://www.fedex.com/kr"
            Info1 = "고객지원 센터 업무시간 (전화)" & vbCrLf & "FedEx(080-023-8000 / 822-333-8000(해외))" & vbCrLf & "평  일: 오전8시 ~ 오후8시" & vbCrLf & "토요일: 오전8시 ~ 오후4시" & vbCrLf & "일요일: 휴무" & vbCrLf & "국가공휴일 (월 -금): 오전9시 ~ 오후5시" & vbCrLf & "국가공휴일 (토요일): 오전9시 ~ 오후2시" & vbCrLf & "* 고객지원 센터 업무시간은 다를 수 있음"
            Form4.web.Navigate("https://www.fedex.com/apps/fedextrack/?action=track&cntry_code=kr&trackingnumber=" & ParNum)
        ElseIf ComData = "경동택배" Then
            Form4.회사명.Text = ComData
            Form4.운송장번호.Text = ParNum
            Form4.고객센터.Text = "080-873-2178"
            Form4.홈페이지.Text = "http://www.kdexp.com/"
            Info1 = "고객지원 센터 업무시간 (전화)" & vbCrLf & "경동택배 (080-873-2178)" & vbCrLf & "평  일: 오전9시 ~ 오후5시" & vbCrLf & "점심시간: 오후12시 ~ 오후1시" & vbCrLf & "토요일,일요일,공휴일: 휴무" & vbCrLf & "* 고객지원 센터 업무시간은 다를 수 있음"
            Form4.web.Navigate("http://m.kdexp.com/rerere.asp?stype=1&p_item=" & ParNum)

        ElseIf ComData = "합동택배" Then
            Form4.회사명.Text = ComData
            Form4.운송장번호.Text = ParNum
            Form4.고객센터.Text = "080-877-8202"
            Form4.홈페이지.Text = "http://www.hdexp.co.kr/"
            Info1 = "고객지원 센터 업무시간 (전화)" & vbCrLf & "합동택배 (080-877-8202)" & vbCrLf & "평  일: 오전8시 ~ 오후5시" & vbCrLf & "토요일,일요일,공휴일: 휴무" & vbCrLf & "* 고객지원 센터 업무시간은 다를 수 있음"
            Form4.web.Navigate("http://www.hdexp.co.kr/parcel/order_result_t.asp?stype=1&p_item=" & ParNum)

        ElseIf ComData = "TNT Express" Then
            Form4.회사명.Text = ComData
            Form4.운송장번호.Text = ParNum
            Form4.고객센터.Text = "1588-0588"
            Form4.홈페이지.Text = "http://www.hdexp.co.kr/"
            Info1 = "고객지원 센터 업무시간 (전화)" & vbCrLf & "TNT Express (1588-0588)" & vbCrLf & "* 고객지원 센터 업무시간은 다를 수 있음"
            Form4.web.Navigate("http://www.tnt.com/webtracker/tracking.do?respCountry=kr&respLang=ko&searchType=CON&cons=" & ParNum)

        ElseIf ComData = "i-parcel" Then
            Form4.회사명.Text = ComData
            Form4.운송장번호.Text = ParNum
            Form4.고객센터.Text = "1588-6886"
            Form4.홈페이지.Text = "https://tracking.i-parcel.com/"
            Info1 = "고객지원 센터 업무시간 (전화)" & vbCrLf & "UPS (1588-6886)" & vbCrLf & "평  일: 오전8시 30분 ~ 오후7시" & vbCrLf & "토요일: 오전8시 30분 ~ 오후1시" & vbCrLf & "일요일: 휴무" & vbCrLf & "* 고객지원 센터 업무시간은 다를 수 있음"
            Form4.web.Navigate("https://tracking.i-parcel.com/Home/Index?trackingnumber=" & ParNum)

        ElseIf ComData = "UPS" Then
            Form4.회사명.Text = ComData
            Form4.운송장번호.Text = ParNum
            Form4.고객센터.Text = "trackmyparcel@i-parcel.com"
            Form4.홈페이지.Text = "https://www.ups.com/content/us/en/index.jsx?WT.svl=BrndMrk"
            Info1 = "고객지원 센터 업무시간 (이메일)" & vbCrLf & "i-parcel (trackmyparcel@i-parcel.com)" & vbCrLf & "* 별도 국내 문의 전화 없음, 이메일"
            Form4.web.Navigate("http://wwwapps.ups.com/WebTracking/track?track=yes&loc=en_kr&trackNums=" & ParNum)

        ElseIf ComData = "천일택배" Then
            Form4.회사명.Text = ComData
            Form4.운송장번호.Text = ParNum
            Form4.고객센터.Text = "서울,경인 (031)-462-1001"
            Form4.홈페이지.Text = "http://www.chunil.co.kr/kor/taekbae/"
            Info1 = "고객지원 센터" & vbCrLf & "천일택배 (서울,경인 (031)-462-1001)"
            Form4.web.Navigate("http://www.chunil.co.kr/HTrace/HTrace.jsp?transNo=" & ParNum)

        ElseIf ComData = "대신택배" Then
            Form4.회사명.Text = ComData
            Form4.운송장번호.Text = ParNum
            Form4.고객센터.Text = "043-222-4582"
            Form4.홈페이지.Text = "http://www.ds3211.co.kr"
            Info1 = "고객지원 센터 업무시간 (전화)" & vbCrLf & "대신택배 본사(043-222-4582)" & vbCrLf & "* 고객지원 센터 업무시간은 다를 수 있음"
            ' Once this branch runs, errors are skipped for the rest of Lookup, including the
            ' row-adding and ParSave code below.
            On Error Resume Next
            Dim bill_no1 As String
            Dim bill_no2 As String
            Dim bill_no3 As String


            ' SplitString puts "|" after every character, so Split yields one element per
            ' character plus an empty one at the end. For "1234567890123" this gives billno1 =
            ' "12345", billno2 = "678", billno3 = "90123", with index 13 being the empty tail.
            ' Characters past the fourteenth are dropped. A shorter number makes an index fail,
            ' and Resume Next then skips that whole assignment, so that part stays empty.
            bill_no1 = Split(SplitString(ParNum, "|"), "|")(0) & Split(SplitString(ParNum, "|"), "|")(1) & Split(SplitString(ParNum, "|"), "|")(2) & Split(SplitString(ParNum, "|"), "|")(3) & Split(SplitString(ParNum, "|"), "|")(4)
            bill_no2 = Split(SplitString(ParNum, "|"), "|")(5) & Split(SplitString(ParNum, "|"), "|")(6) & Split(SplitString(ParNum, "|"), "|")(7)
            bill_no3 = Split(SplitString(ParNum, "|"), "|")(8) & Split(SplitString(ParNum, "|"), "|")(9) & Split(SplitString(ParNum, "|"), "|")(10) & Split(SplitString(ParNum, "|"), "|")(11) & Split(SplitString(ParNum, "|"), "|")(12) & Split(SplitString(ParNum, "|"), "|")(13)
            Form4.web.Navigate("http://home.daesinlogistics.co.kr/daesin/jsp/d_freight_chase/d_general_process2.jsp?billno1=" & bill_no1 & "&billno2=" & bill_no2 & "&billno3=" & bill_no3)


        ElseIf ComData = "Yamato Japan" Then
            Form4.회사명.Text = ComData
            Form4.운송장번호.Text = ParNum
            Form4.고객센터.Text = "+81 0120-17-9625"
            Form4.홈페이지.Text = "http://www.kuronekoyamato.co.jp/en/"
            Info1 = "고객지원 센터" & vbCrLf & "Yamato Japan (+81 0120-17-9625)" & vbCrLf & "* 별도 국내 문의 전화 없음, 이메일"
            Form4.web.Navigate("http://track.aftership.com/taqbin-jp/" & ParNum)
            Form4.LinkLabel1.Tag = "http://track.aftership.com/taqbin-jp/" & ParNum
        ElseIf ComData = "Sagawa Express" Then
            Form4.회사명.Text = ComData
            Form4.운송장번호.Text = ParNum
            Form4.고객센터.Text = "+81 0120-18-9595"
            Form4.홈페이지.Text = "http://k2k.sagawa-exp.co.jp/"
            Info1 = "고객지원 센터" & vbCrLf & "Sagawa Express (+81 0120-18-9595)" & vbCrLf & "* 별도 국내 문의 전화 없음, 이메일"
            Form4.web.Navigate("http://track.aftership.com/sagawa/" & ParNum)
            Form4.LinkLabel1.Tag = "http://track.aftership.com/sagawa/" & ParNum
        ElseIf ComData = "APEX(ECMS Express)" Then
            Form4.회사명.Text = ComData
            Form4.운송장번호.Text = ParNum
            Form4.고객센터.Text = "1800-8629"
            Form4.홈페이지.Text = "http://www.chunil.co.kr/kor/taekbae/"
            Info1 = "고객지원 센터" & vbCrLf & "APEX(ECMS Express) 1800-8629" & vbCrLf & "service_kr@ecmsglobal.com" & vbCrLf & "국내운송은 한진택배로 위탁되며, 운송장 번호는 고객센터를 통해 요청하실 수 있습니다."
            Form4.web.Navigate("https://www.ecmsglobal.com/oms/showtracking?lang=ko&trackingno=" & ParNum)
        Else

            MsgBox("선택하신 '" & ComData & "' 회사는 조회서비스 준비중입니다.", vbExclamation, "조회 서비스 미지원")

            Exit Sub
        End If

        ' FromList = "1" means the lookup came from a double-click on an existing row, so no new row
        ' is added.
        If FromList = "1" Then
            ' These companies are shown in their own forms, opened in the branches above, so Form4
            ' is not shown for them.
            If ComData = "CJ대한통운" Or ComData = "로젠택배" Or ComData = "한진택배" Or ComData = "롯데택배" Then
            Else
                Form4.Show()

            End If
            GoTo 읽기
        Else

            ' Subitems are added in column order: memo, sender, company, number, status,
            ' direction, time. ParSave, the right-click editor and CS_Edit index them by this
            ' order.
            ListView1.Items.Add(Me.memo.Text)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Me.sender_.Text)

            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(ComData)

            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(ParNum)

            If CheckBox1.Checked = True Then
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("배송완료")
            Else
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("배송중")

            End If

            If RadioButton1.Checked Then
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("보내는택배")
            Else

                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("받는택배")
            End If


            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Now.ToString("yy-MM-dd HH:mm"))
            ParSave()


            If ComData = "CJ대한통운" Or ComData = "로젠택배" Or ComData = "한진택배" Or ComData = "롯데택배" Then
            Else
                Form4.Show()

            End If


        End If
읽기:
        ' Both paths end here. The inputs return to their empty state and FromList returns to "0",
        ' so the next Lookup call adds a row unless a double-click sets it again.
        PerNum_Text.Text = ""
        Company.Text = "회사를 선택해주세요."
        memo.Text = ""
        sender_.Text = ""
        FromList = "0"
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        End
    End Sub
    Private Sub ParData()

    End Sub
    Private Sub 고객센터_Click(sender As Object, e As EventArgs)
        MsgBox(Info1, vbInformation, "고객지원 센터 업무시간")

    End Sub
    Private Sub ParLoad(ByVal surl As String)
        On Error Resume Next
        ' On first run the list is still empty, so ParSave creates an empty Par.ini for the reader
        ' below to open.
        If FileIO.FileSystem.FileExists(surl) = False Then
            ParSave()
        Else

        End If
        Dim strTemp As String = ""
        Dim sTemp As String = ""
        Dim sTemp2 As String = ""
        Dim sTemp3 As String = ""
        Dim sTemp4 As String = ""
        Dim sTemp5 As String = ""
        Dim sTemp6 As String = ""

        Dim file As New System.IO.StreamReader(surl, System.Text.Encoding.UTF8)
        strTemp = file.ReadLine
        ' ReadLine returns Nothing at end of file, which VB compares equal to "", so the loop ends
        ' there. It also ends at the first blank line, and rows after that line are not loaded.
        Do While strTemp <> ""

            ' Fields arrive in ParSave order: memo, company, number, time, status, direction,
            ' sender. They are added back below in column order: memo, sender, company, number,
            ' status, direction, time.
            sTemp = Split(strTemp, "ˇ")(0)
            sTemp2 = Split(strTemp, "ˇ")(1)
            sTemp3 = Split(strTemp, "ˇ")(2)
            sTemp4 = Split(strTemp, "ˇ")(3)
            sTemp5 = Split(strTemp, "ˇ")(4)
            sTemp6 = Split(strTemp, "ˇ")(5)
            Dim sTemp7 As String = Split(strTemp, "ˇ")(6)

            ListView1.Items.Add(sTemp)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(sTemp7)

            ' Rows stored as "현대택배" are listed as "롯데택배", the name Lookup branches on. The next
            ' ParSave writes the new name to the file.
            If sTemp2 = "현대택배" Then
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("롯데택배")
            Else

                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(sTemp2)
            End If


            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(sTemp3)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(sTemp5)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(sTemp6)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(sTemp4)


            strTemp = file.ReadLine
        Loop
        file.Close()

    End Sub
    Sub ParLoad_CSV(ByVal csv_url As String)
        On Error Resume Next
        If FileIO.FileSystem.FileExists(csv_url) = False Then
            MsgBox("파일이 존재하지않습니다.")
        Else

        End If
        Dim strTemp As String = ""
        Dim sTemp As String = ""
        Dim sTemp2 As String = ""
        Dim sTemp3 As String = ""
        Dim sTemp4 As String = ""
        Dim sTemp5 As String = ""
        Dim sTemp6 As String = ""

        ' Encoding.Default is the system ANSI code page. This StreamReader constructor still
        ' honours a byte-order mark, so UTF-8 backups with a BOM are read as UTF-8, and files
        ' without one are read in the ANSI page.
        Dim file As New System.IO.StreamReader(csv_url, System.Text.Encoding.Default)
        strTemp = file.ReadLine
        Do While strTemp <> ""

            ' Each line must hold seven comma-separated fields in backup order. There is no
            ' quoting, so a comma inside a memo or sender moves every later field. Six more commas
            ' give a shorter line empty fields instead of the previous line's values.
            strTemp = strTemp & ",,,,,,"
            sTemp = Split(strTemp, ",")(0)
            sTemp2 = Split(strTemp, ",")(1)
            sTemp3 = Split(strTemp, ",")(2)
            sTemp4 = Split(strTemp, ",")(3)
            sTemp5 = Split(strTemp, ",")(4)
            sTemp6 = Split(strTemp, ",")(5)
            Dim sTemp7 As String = Split(strTemp, ",")(6)

            ListView1.Items.Add(sTemp)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(sTemp7)

            If sTemp2 = "현대택배" Then
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("롯데택배")
            Else

                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(sTemp2)
            End If


            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(sTemp3)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(sTemp5)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(sTemp6)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(sTemp4)


            strTemp = file.ReadLine
        Loop
        ParSave()
        file.Close()

    End Sub


    Dim index_List As Integer
    Private Sub ListView1_MouseDoubleClick1(sender As Object, e As MouseEventArgs) Handles ListView1.MouseDoubleClick
        On Error Resume Next

        If ListView1.SelectedIndices(0) = -1 Then
            Exit Sub
        End If
        ' In a ListView with CheckBoxes a double-click also toggles the row's check box. Clearing
        ' it keeps Delete from removing a row that was only opened.
        ListView1.SelectedItems(0).Checked = False
        PerNum_Text.Text = ListView1.SelectedItems(0).SubItems(3).Text
        Company.Text = ListView1.SelectedItems(0).SubItems(2).Text
        ' Tells Lookup to look up this row without appending a duplicate.
        FromList = "1"
        index_List = ListView1.FocusedItem.Index
        Call Lookup()
        ' Lookup leaves FromList as it is when it exits early, as for an unsupported company.
        FromList = "0"
    End Sub
    Private Sub ListView1_MouseClick1(sender As Object, e As MouseEventArgs) Handles ListView1.MouseClick

        On Error GoTo 오류
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If (ListView1.FocusedItem.Bounds.Contains(e.Location) = True) Then
                ' Closing the default instance disposes it, so the references below create a fresh
                ' Edit_Data whose fields start from these values.
                Edit_Data.Close()
                Edit_Data.Label1.Text = ListView1.SelectedItems(0).Index
                Edit_Data.PerNum_Text.Text = ListView1.SelectedItems(0).SubItems(3).Text
                Edit_Data.memo.Text = ListView1.SelectedItems(0).SubItems(0).Text
                Edit_Data.Company.Text = ListView1.SelectedItems(0).SubItems(2).Text
                If ListView1.SelectedItems(0).SubItems(4).Text = "배송완료" Then
                    Edit_Data.CheckBox1.Checked = True
                Else

                    Edit_Data.CheckBox1.Checked = False
                End If


                If ListView1.SelectedItems(0).SubItems(5).Text = "보내는택배" Then
                    Edit_Data.RadioButton1.Checked = True
                Else

                    Edit_Data.RadioButton2.Checked = True
                End If

                Edit_Data.sender_.Text = ListView1.SelectedItems(0).SubItems(1).Text
                Edit_Data.Show()
            End If
        End If
오류:

        ' Normal completion also falls through to this label with Err.Number 0, so only error
        ' numbers other than 0 and 5 are shown.
        If Err.Number = 5 Or Err.Number = 0 Then

        Else
            MsgBox("Err:" & Err.Number)

        End If
    End Sub

    Public Sub ParSave()

        On Error Resume Next
        ' A row with fewer than seven columns fails its line under Resume Next and is left out of
        ' the file.
        Dim sT = ""
        For Each data In ListView1.Items
            ' Fields are written as memo, company, number, time, status, direction, sender, which
            ' is not the column order. ParLoad and ParLoad_CSV read this order back, so all three
            ' must change together. No field may contain "ˇ".
            sT += data.Subitems(0).text & "ˇ" & data.Subitems(2).text & "ˇ" & data.Subitems(3).text & "ˇ" & data.Subitems(6).text & "ˇ" & data.Subitems(4).text & "ˇ" & data.Subitems(5).text & "ˇ" & data.Subitems(1).text & vbCrLf
        Next

        ' With no encoding given, StreamWriter writes UTF-8, which matches the UTF-8 reader in
        ' ParLoad. "ˇ" is not ASCII and needs that match to round-trip. The list is written to
        ' Par.ini.new and replaces Par.ini only once written, so a failed write keeps the saved rows
        ' and is reported.
        Dim ini = My.Application.Info.DirectoryPath & "\Par.ini"
        Err.Clear()
        Dim file As New System.IO.StreamWriter(ini & ".new")
        file.Write(sT)

        file.Close()
        If Err.Number = 0 Then
            ' Kill raises an error when Par.ini does not exist yet, and the first save goes on.
            Kill(ini)
            Err.Clear()
            Rename(ini & ".new", ini)
        End If
        If Err.Number <> 0 Then MsgBox("목록을 저장하지 못했습니다." & vbCrLf & "저장위치: " & ini, vbCritical, "저장 실패")
    End Sub
    Private Sub SaveButton_Click(sender As Object, e As EventArgs)
        ParSave()
    End Sub
    Private Sub BackupButton1_Click(sender As Object, e As EventArgs) Handles BackupButton1.Click

        SaveFile.Filter = "CSV 파일 (*.csv)|*.csv|모든 파일 (*.*)|*.*"

        If SaveFile.ShowDialog() = DialogResult.OK Then

            On Error Resume Next
            Dim sT = ""

            For Each data In ListView1.Items
                ' Same field order as Par.ini, so ParLoad_CSV can restore this file.
                sT += data.Subitems(0).text & "," & data.Subitems(2).text & "," & data.Subitems(3).text & "," & data.Subitems(6).text & "," & data.Subitems(4).text & "," & data.Subitems(5).text & "," & data.Subitems(1).text & vbCrLf
            Next
            ' Encoding.UTF8 writes a byte-order mark, which lets ParLoad_CSV detect UTF-8 despite
            ' its ANSI default. A failed write is reported instead of the success message.
            Err.Clear()
            Dim file As New System.IO.StreamWriter(SaveFile.FileName, False, System.Text.Encoding.UTF8)
            file.Write(sT)

            file.Close()
            If Err.Number <> 0 Then
                MsgBox("백업에 실패하였습니다." & vbCrLf & "저장위치: " & SaveFile.FileName, vbCritical, "백업 실패")
                Exit Sub
            End If
            MsgBox("백업이 완료되었습니다." & vbCrLf & "저장위치: " & SaveFile.FileName, vbInformation, "요청한 작업이 성공적으로 완료됨.")

        End If

    End Sub

    Private Sub Delete_Click_1(sender As Object, e As EventArgs) Handles Delete.Click

        ' Walk from the end so RemoveAt does not shift rows not yet visited.
        For i = ListView1.Items.Count - 1 To 0 Step -1
            If ListView1.Items(i).Checked = True Then
                ListView1.Items.RemoveAt(i)
            End If
        Next

        Call ParSave()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Form3.Show()
    End Sub

    Private Sub LoadButton2_Click_1(sender As Object, e As EventArgs) Handles LoadButton2.Click
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "CSV 파일 (*.csv)|*.csv|모든 파일 (*.*)|*.*"

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            If Not FileIO.FileSystem.FileExists(OpenFileDialog1.FileName) Then
                MsgBox("존재하지 않는 파일이거나, 파일의 함수가 잘못되었습니다.", vbOKOnly + vbCritical, "")
                Exit Sub
            End If

            Dim 확인 As MsgBoxResult = MsgBox("백업파일을 덮어씌우시겠습니까?" & vbCrLf & "덮어씌우실경우 기존의 정보는 삭제됩니다.", MsgBoxStyle.YesNoCancel + vbQuestion, "처리방식 결정")
            ' Yes replaces the whole list with the file's rows and rewrites Par.ini.
            If 확인 = vbYes Then
                ListView1.Items.Clear()
                ParLoad_CSV(OpenFileDialog1.FileName)
                ParSave()
                MsgBox("성공적으로 불러왔습니다.", vbInformation, "요청한 작업이 성공적으로 완료됨.")

            ElseIf 확인 = vbCancel Then

            ElseIf 확인 = vbNo Then
                MsgBox("이어쓰기 기능 구현 준비중입니다.", vbInformation, "기능준비중")

            End If

        End If

    End Sub

    ''' <summary>
    ''' Only these companies have a number hint, and any other choice clears the label.
    ''' </summary>
    Private Sub Company_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Company.SelectedIndexChanged
        If Company.Text = "CJ대한통운" Then
            Label4.Text = "예) 12345678901 (10,12자리)"
            Exit Sub
        End If
        If Company.Text = "우체국택배" Then
            Label4.Text = "예) 123456789012 (13자리)"
            Exit Sub
        End If

        If Company.Text = "롯데택배" Then
            Label4.Text = "예) 12345678901 (10,12자리)"
            Exit Sub
        End If
        If Company.Text = "한진택배" Then
            Label4.Text = "예) 12345678901 (10,12자리)"
            Exit Sub
        End If
        If Company.Text = "EMS" Then
            Label4.Text = "예) EE123456789KR (13자리)"
            Exit Sub
        End If
        If Company.Text = "DHL" Then
            Label4.Text = "예) 구분수제한 없음"
            Exit Sub
        End If
        If Company.Text = "KGB택배" Then
            Label4.Text = "예) 1234567890 (10자리)"
            Exit Sub
        End If
        If Company.Text = "일양로지스" Then
            Label4.Text = "예) 123456789 (9자리)"
            Exit Sub
        End If
        If Company.Text = "대신택배" Then
            Label4.Text = "예) 1234567890123 (13자리)"
            Exit Sub
        End If
        Label4.Text = ""
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Form5.Show()


    End Sub

    Private Sub SaveButton_Click_1(sender As Object, e As EventArgs) Handles SaveButton.Click
        ' Clears every row and writes an empty Par.ini, and nothing keeps a copy.
        If MsgBox("저장된 정보를 정말로 전부 삭제하시겠습니까?" & vbCrLf & "삭제된 정보는 복구가 불가능합니다.", MsgBoxStyle.YesNo + vbQuestion, "삭제확인") = MsgBoxResult.Yes Then
            ListView1.Items.Clear()

            Call ParSave()
            MsgBox("요청이 정상적으로 처리되었습니다.", vbInformation, "삭제완료")

        End If

    End Sub
    ''' <summary>
    ''' Inserts CutString after every CutLen characters: ("123", "|") gives "1|2|3|". An empty input
    ''' returns Nothing. CutLen must be at least 1, because with 0 the counter never advances.
    ''' </summary>
    Private Function SplitString(ByVal sStr As String, Optional ByVal CutString As String = " ", Optional ByVal CutLen As Long = 1) As String
        Dim i As Long
        Dim iTotalLen As Long
        Dim sReturn As String
        iTotalLen = Len(sStr)
        For i = 1 To iTotalLen Step CutLen
            sReturn = sReturn & Mid(sStr, i, CutLen) & CutString
        Next
        SplitString = sReturn
    End Function

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Call Lookup()

    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    Public Sub CS_Edit(ByVal memo As String, ByVal sender As String, ByVal Company As String, ByVal ParNum As String, ByVal Status As String, ByVal Who As String, ByVal Time As String, ByVal index_ As Integer)
        ' index_ must be a current row index. There is no error handler here, so an out-of-range
        ' index throws.
        ListView1.Items(index_).SubItems(0).Text = memo
        ListView1.Items(index_).SubItems(1).Text = sender
        ListView1.Items(index_).SubItems(2).Text = Company
        ListView1.Items(index_).SubItems(3).Text = ParNum
        ListView1.Items(index_).SubItems(4).Text = Status
        ListView1.Items(index_).SubItems(5).Text = Who
        ' Column 6 always gets the current time, in the same format Lookup uses for new rows.
        ListView1.Items(index_).SubItems(6).Text = Now.ToString("yy-MM-dd HH:mm")
        ParSave()
    End Sub
End Class
