' Step 1 in the same way as Step2: three pages in one window, the picture and label text swapped
' in place, and one stacked button shown at a time.
Public Class Form1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        PictureBox1.BackgroundImage = My.Resources.Convert2
        Label1.Text = "Step1b:" + vbCrLf + "Convert the file as shown, without compressing it"

        Button1.Hide()

        Button2.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        PictureBox1.BackgroundImage = My.Resources.Convert3
        Label1.Text = "Step1c:" + vbCrLf + "Save the result as your uncompressed Coldboot file"

        Button2.Hide()

        Button3.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Hide()
        MsgBox("You should now have an uncompressed Coldboot file")
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Button2.Hide()
        Button3.Hide()
    End Sub
End Class
