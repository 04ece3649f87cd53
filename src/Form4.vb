''' <summary>
''' Offers close, contact-info and link actions, and uses a one-shot timer that closes three parcel
''' forms when Label1 holds "T".
''' </summary>
Public Class Form4

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub 고객센터_Click(sender As Object, e As EventArgs) Handles 고객센터.Click
        MsgBox(Form1.Info1, MsgBoxStyle.Information, "고객센터 정보")
    End Sub

    Private Sub web_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles web.DocumentCompleted


    End Sub

    Private Sub 홈페이지_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 홈페이지.LinkClicked
        Process.Start(홈페이지.Text)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' Label1 works as a flag: "T" closes the forms, then "F" makes later ticks skip them.
        If Label1.Text = "T" Then
            Parcel_CJ.Close()
            Parcel_Hajin.Close()
            Paecel_ilogen.Close()
            Label1.Text = "F"
        End If
        ' Each enabling of the timer yields one tick, whatever the flag says.
        Timer1.Enabled = False
    End Sub

    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Comparing the Object Tag with "" also treats Nothing as empty, so an unset Tag exits
        ' before Process.Start.
        If LinkLabel1.Tag = "" Then Exit Sub

        Process.Start(LinkLabel1.Tag)
    End Sub
End Class
