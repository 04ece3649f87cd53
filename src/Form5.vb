Public Class Form5

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "CSV 파일 (*.csv)|*.csv|모든 파일 (*.*)|*.*"

        ' ParLoad_CSV appends the file's rows to the list and saves Par.ini.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Form1.ParLoad_CSV(OpenFileDialog1.FileName)
            Me.Close()
        End If
    End Sub
End Class
