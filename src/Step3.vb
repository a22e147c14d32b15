' Turns the .zlp file from Step 2 into Coldboot.raf: the four bytes "_RAF", the length of the
' uncompressed data as a big-endian 4-byte integer, then the .zlp's bytes unchanged.
Public Class Step3

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim openDialog As New OpenFileDialog()
        openDialog.Filter = "ZLIB files (*.zlp)|*.zlp"
        If openDialog.ShowDialog() <> DialogResult.OK Then Exit Sub

        Dim saveDialog As New SaveFileDialog()
        saveDialog.FileName = "Coldboot.raf"
        If saveDialog.ShowDialog() <> DialogResult.OK Then Exit Sub

        If WriteRaf(openDialog.FileName, saveDialog.FileName) Then
            MsgBox("You should now have a Coldboot.raf file")
        Else
            MsgBox("The file you chose is not a zlib (.zlp) file, so nothing was written")
        End If
    End Sub

    ' Returns False, and writes nothing, when the file is not a zlib stream.
    Friend Function WriteRaf(ByVal zlpFile As String, ByVal rafFile As String) As Boolean
        Dim zlp As Byte() = File.ReadAllBytes(zlpFile)

        ' The 2-byte zlib header names deflate (8) and, read as one number, is a multiple of 31.
        If zlp.Length < 2 OrElse (zlp(0) And &HF) <> 8 OrElse (zlp(0) * 256 + zlp(1)) Mod 31 <> 0 Then Return False

        Dim length As Integer = 0
        Try
            Using inflater As New Compression.DeflateStream(New MemoryStream(zlp, 2, zlp.Length - 2), Compression.CompressionMode.Decompress)
                Dim buffer(4095) As Byte
                Dim count As Integer = inflater.Read(buffer, 0, buffer.Length)
                Do While count > 0
                    length += count
                    count = inflater.Read(buffer, 0, buffer.Length)
                Loop
            End Using
        Catch ex As Exception When TypeOf ex Is InvalidDataException OrElse TypeOf ex Is IOException
            Return False
        End Try

        Using raf As New FileStream(rafFile, FileMode.Create)
            raf.Write(System.Text.Encoding.ASCII.GetBytes("_RAF"), 0, 4)
            raf.Write(New Byte() {CByte(length >> 24), CByte(length >> 16 And 255), CByte(length >> 8 And 255), CByte(length And 255)}, 0, 4)
            raf.Write(zlp, 0, zlp.Length)
        End Using
        Return True
    End Function
End Class
