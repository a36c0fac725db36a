Imports System.Drawing.Imaging

Public Class ConvertTests
    ''' <summary>
    ''' Converts two favourites, 400 x 200 and 100 x 300, with the options that setup chooses, and
    ''' returns the files of the New… folder made in the picture folder.
    ''' </summary>
    Private Function Convert(setup As Action(Of Main)) As String()
        ' The lambda fills files, and Convert returns it once the run is over.
        Dim files As String() = Nothing
        UI.Run(Sub()
                   Dim f = UI.Start()
                   ' Button4 passes the shared FldPath to Save_Convert, so pointing it at a new
                   ' folder decides where the New folder is made.
                   FldPath = UI.NewFolder()
                   f.list_Work.Items.Add(UI.Picture(FldPath & "/a.jpg", 400, 200))
                   f.list_Work.Items.Add(UI.Picture(FldPath & "/b.jpg", 100, 300))
                   ' Button19 is the fourth tab button, so it shows the 大きさ・形式の変更 page before
                   ' setup sets its options.
                   f.Button19.PerformClick()
                   setup(f)
                   UI.Answer(UI.Press(DialogResult.OK))
                   f.Button4.PerformClick()
                   Dim made = IO.Directory.GetDirectories(FldPath)
                   Assert.Single(made)
                   ' Exactly one subfolder must appear, named New followed by digits; the pattern
                   ' expects FldPath to be joined with "/".
                   Assert.Matches("/New\d+$", made(0))
                   files = IO.Directory.GetFiles(made(0)).OrderBy(Function(p) p).ToArray()
                   ' The source pictures must stay in place and unchanged, because the converter
                   ' writes only into the new folder.
                   Assert.Equal({FldPath & "/a.jpg", FldPath & "/b.jpg"}, IO.Directory.GetFiles(FldPath).OrderBy(Function(p) p))
               End Sub)
        Return files
    End Function

    ''' <summary>
    ''' Checks the name, the encoded format through RawFormat and the pixel size; Using releases the
    ''' lock that Image.FromFile keeps on the file.
    ''' </summary>
    Private Sub AssertPicture(path As String, name As String, format As ImageFormat, w As Integer, h As Integer)
        Assert.Equal(name, IO.Path.GetFileName(path))
        Using p = Image.FromFile(path)
            Assert.Equal(format, p.RawFormat)
            Assert.Equal(New Size(w, h), p.Size)
        End Using
    End Sub

    <Fact>
    Sub No_option_keeps_names_and_sizes()
        ' With neither checkbox ticked, the handler disables both option groups, and the pictures
        ' come out with their names and sizes unchanged.
        Dim files = Convert(Sub(f) Assert.False(f.GroupBox6.Enabled Or f.GroupBox7.Enabled))
        Assert.Equal({"a.jpg", "b.jpg"}, files.Select(Function(p) IO.Path.GetFileName(p)))
        Using a = Image.FromFile(files(0)), b = Image.FromFile(files(1))
            Assert.Equal(New Size(400, 200), a.Size)
            Assert.Equal(New Size(100, 300), b.Size)
        End Using
    End Sub

    <Fact>
    Sub A_picture_that_fails_is_logged_and_the_others_are_converted()
        Dim main As Main = Nothing
        Dim files = Convert(Sub(f)
                                main = f
                                ' The missing file goes first, so its error is the first line of
                                ' list_Err, and the two real pictures must still be converted.
                                f.list_Work.Items.Insert(0, FldPath & "/gone.jpg")
                            End Sub)
        Assert.Equal({"a.jpg", "b.jpg"}, files.Select(Function(p) IO.Path.GetFileName(p)))
        Assert.StartsWith("処理：画像変換", main.list_Err.Items(0))
    End Sub

    <Fact>
    Sub Kept_size_to_tiff()
        Dim files = Convert(Sub(f)
                                f.chk_CVwith.Checked = True
                                ' Only the format changes, so the extension becomes .tiff and the
                                ' sizes stay 400 x 200 and 100 x 300.
                                f.op_CVtiff.Checked = True
                            End Sub)
        AssertPicture(files(0), "a.tiff", ImageFormat.Tiff, 400, 200)
        AssertPicture(files(1), "b.tiff", ImageFormat.Tiff, 100, 300)
    End Sub

    <Fact>
    Sub Percent_size_to_png()
        Dim files = Convert(Sub(f)
                                f.chk_CVwith.Checked = True
                                f.op_CVpng.Checked = True
                                f.chk_CVsize.Checked = True
                                ' Ticking chk_CVsize runs the handler, which sets txt_CVp.Enabled
                                ' from op_CVp, so this only passes if the percent option starts
                                ' selected.
                                Assert.True(f.GroupBox6.Enabled And f.GroupBox7.Enabled And f.txt_CVp.Enabled)
                                f.txt_CVp.Text = "50"
                            End Sub)
        ' At 50 percent, 400 x 200 becomes 200 x 100 and 100 x 300 becomes 50 x 150.
        AssertPicture(files(0), "a.png", ImageFormat.Png, 200, 100)
        AssertPicture(files(1), "b.png", ImageFormat.Png, 50, 150)
    End Sub

    <Fact>
    Sub Width_with_kept_aspect_to_bmp()
        Dim files = Convert(Sub(f)
                                f.chk_CVwith.Checked = True
                                f.op_CVbmp.Checked = True
                                f.chk_CVsize.Checked = True
                                f.op_CVd.Checked = True
                                ' Selecting op_CVd enables the width box and chk_CVwh; chk_CVwh
                                ' starts ticked, so txt_CVh stays disabled (op_CVd And Not
                                ' chk_CVwh).
                                Assert.True(f.txt_CVw.Enabled And f.chk_CVwh.Checked)
                                Assert.False(f.txt_CVp.Enabled Or f.txt_CVh.Enabled)
                                f.txt_CVw.Text = "200"
                            End Sub)
        ' Keeping the aspect at width 200 scales a by 0.5 to 200 x 100 and b by 2 to 200 x 600, so
        ' pictures are enlarged as well as shrunk.
        AssertPicture(files(0), "a.bmp", ImageFormat.Bmp, 200, 100)
        AssertPicture(files(1), "b.bmp", ImageFormat.Bmp, 200, 600)
    End Sub

    <Fact>
    Sub Width_and_height_to_gif()
        Dim files = Convert(Sub(f)
                                f.chk_CVwith.Checked = True
                                f.op_CVgif.Checked = True
                                f.chk_CVsize.Checked = True
                                f.op_CVd.Checked = True
                                ' Unticking chk_CVwh enables txt_CVh, and then both pictures are
                                ' forced to 300 x 100 whatever their aspect.
                                f.chk_CVwh.Checked = False
                                Assert.True(f.txt_CVh.Enabled)
                                f.txt_CVw.Text = "300"
                                f.txt_CVh.Text = "100"
                            End Sub)
        AssertPicture(files(0), "a.gif", ImageFormat.Gif, 300, 100)
        AssertPicture(files(1), "b.gif", ImageFormat.Gif, 300, 100)
    End Sub
End Class
