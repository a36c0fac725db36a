''' <summary>
''' Tests what the program does on load and how its file search works. The search reads the global
''' FldPath and fills ListPicFile with file names and ListPicBack with full paths, index for index.
''' Each test sets FldPath to a fresh temporary folder, or to a missing one, before clicking
''' btn_Search. The last test clicks btn_StopSh from a timer while the search is still running,
''' which can only happen if the search processes window messages as it goes.
''' </summary>
Public Class StartTests
    <Fact>
    Sub Load_reads_the_settings_and_draws_the_start_picture()
        UI.Run(Sub()
                   Dim f = UI.Start()
                   Assert.Equal("画面内で最大にする", f.cmb_OP_ZoomType.Text)
                   Assert.Equal("3", f.cmb_OP_PlayTime.Text)
                   ' The play time of "3" seconds becomes a Timer1 interval of 3000 ms.
                   Assert.Equal(3000, f.Timer1.Interval)
                   Assert.Equal("120", f.txt_ThumbSize.Text)
                   Assert.Equal("50", f.txt_PRN_MB.Text)
                   ' The picture drawn at start-up is 640 × 480.
                   Assert.Equal(New Size(640, 480), Img.Size)
                   Assert.Equal(f.Pic_Zoom, f.tb_Menu.Parent)
               End Sub)
    End Sub

    <Fact>
    Sub Search_lists_pictures_by_extension_subfolder_and_keyword()
        UI.Run(Sub()
                   Dim f = UI.Start()
                   FldPath = UI.NewFolder()
                   UI.Picture(FldPath & "/apple.jpg", 20, 10)
                   UI.Picture(FldPath & "/berry.JPG", 20, 10)
                   UI.Picture(FldPath & "/sub/avocado.jpg", 20, 10)
                   UI.Picture(FldPath & "/cherry.png", 20, 10)
                   ' A .png and a .txt file sit beside the .jpg files, so the results below show
                   ' that only .jpg files are listed, whatever the case of the extension.
                   IO.File.WriteAllText(FldPath & "/a-note.txt", "not a picture")

                   f.btn_Search.PerformClick()
                   ' ListPicFile holds bare names and ListPicBack holds the matching full paths in
                   ' the same order.
                   Assert.Equal({"apple.jpg", "berry.JPG"}, f.ListPicFile.Items.Cast(Of String)())
                   Assert.Equal({FldPath & "/apple.jpg", FldPath & "/berry.JPG"}, f.ListPicBack.Items.Cast(Of String)())

                   ' With subfolders on, the subfolder's file comes after the top-level files.
                   f.chk_Subfld.Checked = True
                   f.btn_Search.PerformClick()
                   Assert.Equal({"apple.jpg", "berry.JPG", "avocado.jpg"}, f.ListPicFile.Items.Cast(Of String)())
                   Assert.Equal(FldPath & "/sub/avocado.jpg", f.ListPicBack.Items(2))

                   ' The keyword "a" keeps apple and avocado and drops berry.
                   f.txt_Word.Text = "a"
                   f.btn_Search.PerformClick()
                   Assert.Equal({"apple.jpg", "avocado.jpg"}, f.ListPicFile.Items.Cast(Of String)())
                   ' btn_StopSh is hidden again once a search finishes.
                   Assert.False(f.btn_StopSh.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub Search_of_a_missing_folder_is_logged()
        UI.Run(Sub()
                   Dim f = UI.Start()
                   FldPath = "/nonexistent/folder"
                   f.btn_Search.PerformClick()
                   Assert.Empty(f.ListPicFile.Items)
                   ' A failed search adds an entry to list_Err instead of throwing.
                   Assert.StartsWith("処理：ファイル検索", f.list_Err.Items(0))
               End Sub)
    End Sub

    <Fact>
    Sub Stop_button_ends_the_listing()
        UI.Run(Sub()
                   Dim f = UI.Start()
                   FldPath = UI.NewFolder()
                   ' The 3000 empty files make the listing long enough for the 1 ms timer to fire
                   ' while it runs.
                   For i = 1 To 3000
                       IO.File.WriteAllBytes(FldPath & "/p" & i.ToString("0000") & ".jpg", {})
                   Next
                   Dim clicker As New Windows.Forms.Timer() With {.Interval = 1}
                   AddHandler clicker.Tick, Sub()
                                                ' The timer stops itself first, so btn_StopSh is
                                                ' clicked only once.
                                                clicker.Stop()
                                                f.btn_StopSh.PerformClick()
                                            End Sub
                   clicker.Start()
                   f.btn_Search.PerformClick()
                   ' A count of at most 2999 shows that the listing stopped before all 3000 files
                   ' were added.
                   Assert.InRange(f.ListPicFile.Items.Count, 0, 2999)
                   Assert.False(f.btn_StopSh.Visible)
               End Sub)
    End Sub
End Class
