''' <summary>
''' A small form for editing one parcel record: on load it opens at the mouse pointer and fills the
''' Company list with carrier names, and Button1 turns the checkbox and radio choices into status
''' and direction text, passes every field to Form1.CS_Edit, then closes.
''' </summary>
Public Class Edit_Data
    Private Sub Edit_Data_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = Cursor.Position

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
        Company.Items.Add("UPS")
        Company.Items.Add("천일택배")
        Company.Items.Add("Yamato Japan")
        Company.Items.Add("Sagawa Express")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Status As String, Who As String
        ' An unchecked box gives the in-transit status text.
        If CheckBox1.Checked = True Then
            Status = "배송완료"
        Else
            Status = "배송중"
        End If
        If RadioButton1.Checked = True Then
            Who = "보내는택배"
        Else
            Who = "받는택배"
        End If

        ' Val reads only leading digits from Label1, so blank text becomes 0; the time uses a
        ' two-digit year and 24-hour clock.
        Form1.CS_Edit(memo.Text, sender_.Text, Company.Text, PerNum_Text.Text, Status, Who, Now.ToString("yy-MM-dd HH:mm"), CInt(Val(Label1.Text)))
        Close()
    End Sub

End Class
