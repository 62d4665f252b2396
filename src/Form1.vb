Public Class Form1
    Dim PassFile As System.IO.StreamReader = System.IO.File.OpenText("pwrd.txt")

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        End
    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim Words() As String
        ' Peek returns -1 once every line has been read.
        If PassFile.Peek <> -1 Then
            txtFile.Text = PassFile.ReadLine
            ' The first three comma fields fill the boxes; missing fields stay empty, and
            ' extra fields are ignored.
            Words = txtFile.Text.Split(",")
            ReDim Preserve Words(2)
            txtUser.Text = Words(0)
            txtPass.Text = Words(1)
            txtStatus.Text = Words(2)
        Else
            MsgBox("end of file.")
            PassFile.Close()
            End
        End If

    End Sub
End Class
