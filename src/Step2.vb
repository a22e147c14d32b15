' Walks the user through three pages in one window by swapping the picture and label text in
' place. The three buttons sit at the same spot and are shown one at a time, so each click moves
' forward exactly one page.
Public Class Step2

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        PictureBox1.BackgroundImage = My.Resources.Step2b
        Label1.Text = "Step2b:" + vbCrLf + "Run SimplyZip, Click External progs, then click ZLIB (pack/unpack)"

        ' Hide this button so the next page's button, stacked at the same location, can take the
        ' click.
        Button1.Hide()

        Button2.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        PictureBox1.BackgroundImage = My.Resources.Step2c
        Label1.Text = "Step2c:" + vbCrLf + "Click the ... button, then select the file you created in step 1," + vbCrLf + " make sure Compress is selected, then click start"

        Button2.Hide()

        Button3.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Hiding keeps this instance alive and Load does not run again, so reopening it from the
        ' menu shows this last page.
        Me.Hide()
        MsgBox("You should now have a .zlp file")
    End Sub

    Private Sub Step2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the first Next button stays visible at start.
        Button2.Hide()
        Button3.Hide()
    End Sub
End Class
