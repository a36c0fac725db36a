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
                   ' The viewer keeps its start picture.
                   Assert.Equal(New Size(640, 480), Img.Size)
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
        Using b As New Bitmap(png & ".png")
            Return Bounds(b).Size
        End Using
    End Function

    ''' <summary>The box around the dark pixels of a page.</summary>
    Private Function Bounds(b As Bitmap) As Rectangle
        Dim r As Rectangle = Nothing
        For y = 0 To b.Height - 1
            For x = 0 To b.Width - 1
                If b.GetPixel(x, y).R < 128 Then r = If(r.IsEmpty, New Rectangle(x, y, 1, 1), Rectangle.Union(r, New Rectangle(x, y, 1, 1)))
            Next
        Next
        Return r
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
    End Sub

    <Fact>
    Sub Fit_to_page_keeps_each_picture_inside_the_margins()
        ' A4 is 727 x 1069 inside the margins, so the tall picture is fitted by its height.
        Print(Sub(f) Assert.True(f.op_PRN_S2.Checked))
        Assert.Equal({New Size(727, 484), New Size(712, 1069), New Size(727, 727)}, Jobs().Select(AddressOf Drawn))
    End Sub

    <Fact>
    Sub Album_cell_refits_a_wide_picture_by_its_width()
        ' One column of two rows gives 727 x 529 cells: the 300 x 200 picture fits the height
        ' first, which is too wide for the cell.
        Print(Sub(f)
                  f.op_PRN_T2.Checked = True
                  f.cmb_PRN_T.SelectedIndex = 1
              End Sub)
        Assert.Equal(727, Drawn(Jobs()(0)).Width)
    End Sub

    <Fact>
    Sub A_missing_picture_is_logged_and_leaves_its_page_blank()
        Dim main As Main = Nothing
        Dim pdfs = Print(Sub(f)
                             main = f
                             f.list_Work.Items.Insert(1, "/nonexistent/gone.jpg")
                         End Sub)
        Assert.Equal(4, pdfs.Length)
        Assert.Equal(Size.Empty, Drawn(Jobs()(1)))
        Assert.StartsWith("処理：印刷", main.list_Err.Items(0))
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
                   Dim pages As Printing.PreviewPageInfo() = Nothing
                   Dim drawn As Rectangle
                   UI.Answer(Sub(d)
                                 For i = 1 To 100
                                     pages = UI.Field(CType(d, PrintPreviewDialog).PrintPreviewControl, "page_infos")
                                     If pages IsNot Nothing Then Exit For
                                     Application.DoEvents()
                                     Threading.Thread.Sleep(50)
                                 Next
                                 drawn = Bounds(pages.Single().Image)
                                 d.DialogResult = DialogResult.OK
                             End Sub)
                   f.Button8.PerformClick()
                   ' The first picture's 3 : 2, not the second's 2 : 1; the viewer keeps its picture.
                   Assert.Equal(1.5, drawn.Width / drawn.Height, 1)
                   Assert.Equal(New Size(640, 480), Img.Size)
               End Sub)
    End Sub
End Class
