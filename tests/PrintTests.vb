Public Class PrintTests
    ' The folder where the queue of stubs/cups-pdf.sh writes each job as a PDF.
    Private Const Out As String = "/var/spool/cups-pdf/out"

    Private Function Shell(cmd As String, args As String) As String
        Dim p = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo(cmd, args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim text = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return text
    End Function

    ''' <summary>
    ''' Prints three favourites, 300 x 200, 200 x 300 and 100 x 100, with the options that setup
    ''' chooses, and returns what pdfinfo says of each PDF, in job order.
    ''' </summary>
    Private Function Print(setup As Action(Of Main)) As String()
        For Each old In IO.Directory.GetFiles(Out)
            IO.File.Delete(old)
        Next
        UI.Run(Sub()
                   Dim f = UI.Start()
                   Dim dir = UI.NewFolder()
                   f.list_Work.Items.Add(UI.Picture(dir & "/a.jpg", 300, 200))
                   f.list_Work.Items.Add(UI.Picture(dir & "/b.jpg", 200, 300))
                   f.list_Work.Items.Add(UI.Picture(dir & "/c.jpg", 100, 100))
                   f.Button20.PerformClick()
                   Assert.Equal("印刷画像枚数：3件", f.lb_PRN_pn.Text)
                   setup(f)
                   f.Button9.PerformClick()
               End Sub)
        For i = 1 To 120
            If Shell("lpstat", "-o") = "" Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Return Jobs().Select(Function(p) Shell("pdfinfo", p)).ToArray()
    End Function

    ''' <summary>The PDFs of the queue, in job order.</summary>
    Private Function Jobs() As String()
        Return IO.Directory.GetFiles(Out).OrderBy(Function(p) CInt(Text.RegularExpressions.Regex.Match(p, "job_(\d+)").Groups(1).Value)).ToArray()
    End Function

    ''' <summary>
    ''' The size of the picture on a PDF's first page, drawn at 100 dpi: one pixel a hundredth of an
    ''' inch, the unit that printing draws in.
    ''' </summary>
    Private Function Drawn(pdf As String) As Size
        Dim png = IO.Path.GetTempFileName()
        Shell("pdftocairo", "-r 100 -png -singlefile """ & pdf & """ " & png)
        Dim r As Rectangle = Nothing
        Using b As New Bitmap(png & ".png")
            For y = 0 To b.Height - 1
                For x = 0 To b.Width - 1
                    If b.GetPixel(x, y).R < 128 Then r = If(r.IsEmpty, New Rectangle(x, y, 1, 1), Rectangle.Union(r, New Rectangle(x, y, 1, 1)))
                Next
            Next
        End Using
        Return r.Size
    End Function

    <Fact>
    Sub Normal_printing_gives_each_picture_a_page_at_its_own_size()
        Dim pdfs = Print(Sub(f) f.op_PRN_S1.Checked = True)
        Assert.Equal(3, pdfs.Length)
        Assert.All(pdfs, Sub(p) Assert.Matches("Pages:\s+1\n", p))
        Assert.Equal({New Size(300, 200), New Size(200, 300), New Size(100, 100)}, Jobs().Select(AddressOf Drawn))
    End Sub

    <Fact>
    Sub Album_of_2_by_1_gives_two_pages()
        Dim pdfs = Print(Sub(f)
                             f.op_PRN_T2.Checked = True
                             Assert.True(f.gp_PRN_BUN.Enabled)
                             f.cmb_PRN_Y.SelectedIndex = 1
                         End Sub)
        Assert.Equal(2, pdfs.Length)
        Assert.Equal(Img.Size, New Size(100, 100))
    End Sub

    <Fact>
    Sub Chosen_paper_and_orientation_show_in_the_pdf()
        Dim pdfs = Print(Sub(f)
                             UI.Raise(f.cmb_Psize, "Click", EventArgs.Empty)
                             UI.Raise(f.cmb_Psize, "Click", EventArgs.Empty)
                             Assert.Equal(New Printing.PrinterSettings().PaperSizes.Count, f.cmb_Psize.Items.Count)
                             f.cmb_Psize.SelectedItem = f.cmb_Psize.Items.Cast(Of Printing.PaperSize)().First(Function(p) p.PaperName = "A5")
                             f.op_PRN_Pyoko.Checked = True
                         End Sub)
        Assert.Equal(3, pdfs.Length)
        Assert.All(pdfs, Sub(p) Assert.Matches("Page size:\s+59[45] x 4[12]\d pts", p))
    End Sub

    <Fact>
    Sub Preview_draws_the_first_page()
        UI.Run(Sub()
                   Dim f = UI.Start()
                   Dim dir = UI.NewFolder()
                   f.list_Work.Items.Add(UI.Picture(dir & "/a.jpg", 30, 20))
                   f.list_Work.Items.Add(UI.Picture(dir & "/b.jpg", 40, 20))
                   f.Button20.PerformClick()
                   Dim drawn = 0
                   UI.Answer(Sub(d)
                                 For i = 1 To 100
                                     If Img.Width <> 640 Then Exit For
                                     Application.DoEvents()
                                     Threading.Thread.Sleep(50)
                                 Next
                                 drawn = Img.Width
                                 d.DialogResult = DialogResult.OK
                             End Sub)
                   f.Button8.PerformClick()
                   Assert.Equal(30, drawn)
               End Sub)
    End Sub
End Class
