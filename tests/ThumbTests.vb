''' <summary>
''' Tests the thumbnail strip pic_thumb and its paging, and snapshot mode. The strip shows thumbC
''' thumbnails per page, each thumbX wide, starting at the FileNo of the private field aTN. btn_Next
''' and btn_Back move that start by one page. ClickCell raises a click in a given column, and the
''' test identifies the picture that opens by its width, which is 40 plus its list index. The
''' snapshot test also uses UI.Answer to close the dialog that Enter opens.
''' </summary>
Public Class ThumbTests
    ''' <summary>Clicks the thumbnail strip at column c, row 0, as the mouse would.</summary>
    Private Sub ClickCell(f As Main, c As Integer)
        ' The cursor and the click both point five pixels inside the cell: with a thumbX of 100,
        ' column 1 is at x = 105.
        Cursor.Position = f.pic_thumb.PointToScreen(New Point(c * thumbX + 5, 5))
        UI.Raise(f.pic_thumb, "Click", New MouseEventArgs(MouseButtons.Left, 1, c * thumbX + 5, 5, 0))
    End Sub

    <Fact>
    Sub Thumbnails_page_and_a_click_opens_that_picture()
        UI.Run(Sub()
                   Dim f = UI.Start()
                   ' An empty list gives an empty strip.
                   f.btn_Tn.PerformClick()
                   Application.DoEvents()
                   f.btn_Tn.PerformClick()
                   FldPath = UI.NewFolder()
                   For i = 0 To 24
                       ' Picture i is 40 + i wide, so a width of 41 means index 1 and a width of
                       ' 64 means index 24.
                       UI.Picture(FldPath & "/p" & i.ToString("00") & ".jpg", 40 + i, 30)
                   Next
                   f.btn_Search.PerformClick()
                   f.btn_Tn.PerformClick()
                   Application.DoEvents()
                   Assert.True(f.pic_thumb.Visible)
                   ' The splitter moves down to 60 plus the strip's height.
                   Assert.Equal(60 + f.pic_thumb.Height, f.SplitContainer1.SplitterDistance)
                   Dim aTN = UI.Field(f, "aTN")
                   Dim perPage = thumbC
                   Assert.InRange(perPage, 2, 12)

                   ClickCell(f, 1)
                   Assert.Equal(1, f.ListPicFile.SelectedIndex)
                   Assert.Equal(41, Img.Width)

                   ' On the first page, Back leaves FileNo at 0.
                   f.btn_Back.PerformClick()
                   Assert.Equal(0, aTN.FileNo)
                   f.btn_Next.PerformClick()
                   Assert.Equal(perPage, aTN.FileNo)
                   ClickCell(f, 1)
                   ' Column 1 of the second page is index perPage + 1, which has a width of 41 +
                   ' perPage.
                   Assert.Equal(41 + perPage, Img.Width)

                   ' Thirty pages is more than 25 pictures can fill, so FileNo stops at the last
                   ' page's start.
                   For i = 1 To 30
                       f.btn_Next.PerformClick()
                   Next
                   Dim last = aTN.FileNo
                   ' For example, with perPage = 10, last must lie above 5 and at most 24; a value
                   ' of 20 fits.
                   Assert.True(last > 25 - 2 * perPage And last <= 24)
                   ' With last = 20, column 5 would be index 25, past the end, so the click opens
                   ' nothing and Img keeps its width.
                   ClickCell(f, 24 - last + 1)
                   Assert.Equal(41 + perPage, Img.Width)
                   ' Column 24 − last is index 24, the 64-wide picture.
                   ClickCell(f, 24 - last)
                   Assert.Equal(64, Img.Width)

                   f.list_Work.Items.Add(FldPath & "/p03.jpg")
                   f.list_Work.Items.Add(FldPath & "/p07.jpg")
                   ' gone.jpg is never written, so drawing its thumbnail must fail.
                   f.list_Work.Items.Add(FldPath & "/gone.jpg")
                   f.tb_List.Focus()
                   ' Moving to tab 1 redraws the strip from the favourites and starts again from
                   ' FileNo 0.
                   f.tb_List.SelectedIndex = 1
                   ' A file that is gone is logged, and each drawn thumbnail is released.
                   Assert.StartsWith("処理：サムネイル", f.list_Err.Items(0))
                   Assert.Throws(Of ArgumentException)(Function() ImgTN.Width)
                   Assert.Equal(0, aTN.FileNo)
                   ClickCell(f, 1)
                   Assert.Equal(1, f.List_WK2.SelectedIndex)
                   ' Column 1 is the second favourite, p07, which is 47 wide.
                   Assert.Equal(47, Img.Width)

                   f.btn_Tn.PerformClick()
                   Assert.False(f.pic_thumb.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub Snapshot_mode_writes_the_framed_part_on_Enter()
        UI.Run(Sub()
                   Dim f = UI.Start()
                   ' The files already in the snapshot folder are kept so that the new shot can be
                   ' found by difference.
                   Dim before = IO.Directory.GetFiles(crntDir & "/snapshot")
                   f.btn_Snap.PerformClick()
                   Assert.True(flag_Snap)
                   ' The mouse position at 80, 80 is where the snapshot frame is placed.
                   UI.Raise(f.Pic_Zoom, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, 80, 80, 0))
                   ' An OK is queued for the dialog that opens when Enter is pressed.
                   UI.Answer(UI.Press(DialogResult.OK))
                   UI.Raise(f.Pic_Zoom, "KeyDown", New KeyEventArgs(Keys.Enter))
                   Dim made = IO.Directory.GetFiles(crntDir & "/snapshot").Except(before).ToArray()
                   Assert.Single(made)
                   Assert.Matches("/New\d+\.jpg$", made(0))
                   Using shot = Image.FromFile(made(0))
                       ' The saved shot is exactly SnapX by SnapY.
                       Assert.Equal(New Size(SnapX, SnapY), shot.Size)
                   End Using
                   IO.File.Delete(made(0))
                   ' A second click on btn_Snap turns snapshot mode off.
                   f.btn_Snap.PerformClick()
                   Assert.False(flag_Snap)
               End Sub)
    End Sub
End Class
