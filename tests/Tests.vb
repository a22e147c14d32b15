' Drives the program's own forms as Menu opens them; prints each failure and exits non-zero.
Module Tests

    ''' <summary>
    ''' Counts failed checks; Main turns a nonzero count into exit code 1.
    ''' </summary>
    Private failures As Integer = 0
    Private passes As Integer = 0

    Private Sub Check(ByVal name As String, ByVal ok As Boolean)
        If ok Then
            passes += 1
        Else
            failures += 1
            Console.WriteLine("FAIL: " + name)
        End If
    End Sub

    ' Closes the message box that Finish shows, so the test is not left waiting on it.
    Private WithEvents closer As New Timer() With {.Interval = 200}

    ''' <summary>
    ''' Runs every 200 ms once started, closes the first modal form it finds in
    ''' Application.OpenForms and then stops itself; it keeps ticking for as long as no modal form
    ''' is open.
    ''' </summary>
    Private Sub closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles closer.Tick
        For Each f As Form In Application.OpenForms
            If f.Modal Then f.Close() : closer.Stop() : Exit Sub
        Next
    End Sub

    ' Clicks Next, Next, Finish and checks each page's picture (the blank placeholders differ in
    ' height) and text, and that Finish hides the window.
    Private Sub Wizard(ByVal name As String, ByVal form As Form, ByVal pictures As Drawing.Image(), ByVal prefix As String)
        ' Controls("...") looks only at the form's direct children, and the Control it returns is
        ' assigned to a typed variable through an implicit conversion.
        Dim picture As PictureBox = form.Controls("PictureBox1")
        Dim label As Label = form.Controls("Label1")
        Dim buttons() As Control = {form.Controls("Button1"), form.Controls("Button2"), form.Controls("Button3")}
        ' Processes pending window messages so the form shown by the Menu click is settled before
        ' its state is read.
        Application.DoEvents()
        For page As Integer = 0 To 2
            ' Chr(97 + page) gives the page letter, so on page 1 the label must start with
            ' "Step1b:".
            Check(name + " page " + Chr(97 + page) + " picture", picture.BackgroundImage.Size = pictures(page).Size)
            Check(name + " page " + Chr(97 + page) + " text", label.Text.StartsWith(prefix + Chr(97 + page) + ":"))
            For b As Integer = 0 To 2
                ' Exactly one button may be visible on each page: the one whose index equals the
                ' page.
                Check(name + " page " + Chr(97 + page) + " shows only its own button", buttons(b).Visible = (b = page))
            Next
            ' Starts the timer only before Finish, because that is the click that shows the
            ' message box, and PerformClick does not return until the box closes.
            If page = 2 Then closer.Start()
            CType(buttons(page), Button).PerformClick()
        Next
        Check(name + " Finish hides the window", Not form.Visible)
    End Sub

    ' A zlib stream as Step 2 makes it: 2-byte header, deflate data, Adler-32 of the data.
    Private Function Zlib(ByVal data As Byte()) As Byte()
        Dim output As New MemoryStream()
        ' 0x78 has 8 in its low nibble (deflate), and 0x789C = 30876 = 31 × 996, so WriteRaf's
        ' header check accepts it.
        output.Write(New Byte() {&H78, &H9C}, 0, 2)
        ' leaveOpen is True so that disposing the deflater flushes its final block without closing
        ' output, which the trailer is then written to.
        Using deflater As New Compression.DeflateStream(output, Compression.CompressionMode.Compress, True)
            deflater.Write(data, 0, data.Length)
        End Using
        ' Adler-32: a starts at 1 and b at 0, both kept modulo 65521.
        Dim a As Long = 1, b As Long = 0
        For Each value As Byte In data
            a = (a + value) Mod 65521
            b = (b + a) Mod 65521
        Next
        ' The trailer is big-endian, b's bytes first and then a's.
        output.Write(New Byte() {CByte(b \ 256), CByte(b Mod 256), CByte(a \ 256), CByte(a Mod 256)}, 0, 4)
        Return output.ToArray()
    End Function

    Private Sub Step3WritesRaf(ByVal step3 As Step3, ByVal folder As String)
        ' Fills 10,000 bytes with (i * 7) Mod 256, so the expected length field is 0x00002710, the
        ' bytes 0, 0, 39, 16.
        Dim data(9999) As Byte
        For i As Integer = 0 To data.Length - 1
            data(i) = CByte(i * 7 Mod 256)
        Next
        Dim zlp As Byte() = Zlib(data)
        File.WriteAllBytes(Path.Combine(folder, "test.zlp"), zlp)
        Dim rafFile As String = Path.Combine(folder, "Coldboot.raf")
        Check("Step3 accepts a .zlp", step3.WriteRaf(Path.Combine(folder, "test.zlp"), rafFile))
        Dim raf As Byte() = File.ReadAllBytes(rafFile)
        Check("Step3 header is _RAF", Text.Encoding.ASCII.GetString(raf, 0, 4) = "_RAF")
        Check("Step3 length is big-endian uncompressed size", raf(4) * 16777216 + raf(5) * 65536 + raf(6) * 256 + raf(7) = data.Length)
        Check("Step3 rest is the .zlp unchanged", raf.Skip(8).SequenceEqual(zlp))
    End Sub

    ' Neither a file without a zlib header nor one whose deflate data is broken writes anything.
    Private Sub Step3RefusesOtherFiles(ByVal step3 As Step3, ByVal folder As String)
        Dim rafFile As String = Path.Combine(folder, "None.raf")
        Dim broken As Byte() = Zlib(Text.Encoding.ASCII.GetBytes("uncompressed Coldboot"))
        ' The first deflate byte becomes 0xFF, which sets BTYPE to the reserved value 11. The
        ' header check still passes, so only inflation fails.
        broken(2) = &HFF
        Dim files As New Dictionary(Of String, Byte()) From {{"text", Text.Encoding.ASCII.GetBytes("not zlib data")}, {"broken deflate", broken}}
        For Each kind As String In files.Keys
            File.WriteAllBytes(Path.Combine(folder, "bad.zlp"), files(kind))
            ' Each bad file must return False and must leave None.raf uncreated.
            Check("Step3 refuses " + kind, Not step3.WriteRaf(Path.Combine(folder, "bad.zlp"), rafFile) AndAlso Not File.Exists(rafFile))
        Next
    End Sub

    Function Main() As Integer
        Dim forms = WindowsApplication1.My.MyProject.Forms
        Dim menu As Form = forms.Menu
        menu.Show()
        ' Find with True also searches nested containers, which the Controls indexer does not.
        CType(menu.Controls.Find("Button1", True)(0), Button).PerformClick()
        Wizard("Step1", forms.Form1, {WindowsApplication1.My.Resources.Convert1, WindowsApplication1.My.Resources.Convert2, WindowsApplication1.My.Resources.Convert3}, "Step1")
        CType(menu.Controls.Find("Button2", True)(0), Button).PerformClick()
        Wizard("Step2", forms.Step2, {WindowsApplication1.My.Resources.Step2a, WindowsApplication1.My.Resources.Step2b, WindowsApplication1.My.Resources.Step2c}, "Step2")
        CType(menu.Controls.Find("Button3", True)(0), Button).PerformClick()
        Check("Menu opens Step3", forms.Step3.Visible)

        ' Uses a fresh random folder under the temp path so that runs don't collide, and deletes
        ' it recursively afterwards.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Step3WritesRaf(forms.Step3, folder)
        Step3RefusesOtherFiles(forms.Step3, folder)
        Directory.Delete(folder, True)

        Console.WriteLine(passes.ToString() + " passed, " + failures.ToString() + " failed")
        Return If(failures = 0, 0, 1)
    End Function
End Module
