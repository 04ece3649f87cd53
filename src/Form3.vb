''' <summary>
''' Opens a donation page and a blog in response to clicks, and keeps a Byte counter that Load
''' resets to zero and Label3_Click raises by one.
''' </summary>
Public Class Form3
    Public Count_form6 As Byte
    Private Sub Button3_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs)
        ' A Byte stops at 255, so under VB's default overflow checking the click at 255 throws
        ' OverflowException and does not wrap to 0.
        Count_form6 = Count_form6 + 1
    End Sub

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Count_form6 = 0

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_donations&business=YOUR_PAYPAL_BUSINESS_ID&lc=AL&item_name=DevBlog&currency_code=USD&bn=PP%2dDonationsBF%3abtn_donateCC_LG%2egif%3aNonHosted")
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://blog.example/")
    End Sub
End Class
