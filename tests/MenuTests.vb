''' <summary>
''' Each test starts a fresh Main, clicks its buttons with PerformClick and checks the controls and
''' shared module variables that the handlers change. The tab buttons choose a page of tb_Menu, and
''' the page's Enter handler fills in its counts. A search lists the files of FldPath, and selected
''' files go into list_Work, which the favourites buttons reorder, save and load. The settings test
''' rewrites 環境.ini next to the program, then starts a second form to read it back, and finally
''' restores the file's original bytes.
''' </summary>
Public Class MenuTests
    <Fact>
    Sub Tab_buttons_open_their_page_and_close_buttons_hide_the_menu()
        UI.Run(Sub()
                   Dim f = UI.Start()
                   Dim opens = {f.Button16, f.Button17, f.Button18, f.Button19, f.Button20, f.Button21}
                   ' The pages follow tb_Menu's order; TabPage3 and TabPage4 belong to tb_List,
                   ' not tb_Menu.
                   Dim pages = {f.TabPage1, f.TabPage2, f.TabPage5, f.TabPage6, f.TabPage7, f.TabPage8}
                   Dim closes = {f.Button2, f.Button7, f.Button6, f.Button5, f.btn_PRN_CL, f.Button1}
                   For i = 0 To 5
                       opens(i).PerformClick()
                       Assert.True(f.tb_Menu.Visible)
                       Assert.Same(pages(i), f.tb_Menu.SelectedTab)
                       ' Each close button must sit within its page's client height, so it can be
                       ' reached inside the menu that Main_Load sizes to 400 scaled pixels.
                       Assert.InRange(closes(i).Bottom, 0, pages(i).ClientSize.Height)
                       closes(i).PerformClick()
                       Assert.False(f.tb_Menu.Visible)
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub Selected_files_are_added_to_the_favourites_with_a_message()
        UI.Run(Sub()
                   Dim f = UI.Start()
                   FldPath = UI.NewFolder()
                   For Each n In {"a", "b", "c"}
                       ' GetAllFiles sorts the paths, so index 0 is a.jpg and index 2 is c.jpg.
                       UI.Picture(FldPath & "/" & n & ".jpg", 10, 10)
                   Next
                   ' Selecting two rows needs ListPicFile to allow multiple selection.
                   f.btn_Search.PerformClick()
                   f.ListPicFile.SetSelected(0, True)
                   f.ListPicFile.SetSelected(2, True)
                   f.Button24.PerformClick()
                   Assert.Equal({FldPath & "/a.jpg", FldPath & "/c.jpg"}, f.list_Work.Items.Cast(Of String)())
                   ' The count in the message comes from SelectedIndices.Count, which is 2 here.
                   Assert.StartsWith("2件", UI.Field(UI.Field(f, "aPD"), "mMessage"))
                   ' Button18 shows the スライドショー page, and its Enter handler writes the list_Work
                   ' count into lb_SD1.
                   f.Button18.PerformClick()
                   Assert.Contains("2件", f.lb_SD1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Favourites_move_up_and_down_within_the_ends_and_are_removed_and_emptied()
        UI.Run(Sub()
                   Dim f = UI.Start()
                   f.Button17.PerformClick()
                   f.list_Work.Items.AddRange({"a", "b", "c"})
                   Dim items = Function() String.Join("", f.list_Work.Items.Cast(Of String)())
                   f.list_Work.SelectedIndex = 0
                   ' At index 0, moving up gives j = -1, so the handler exits and the order stays
                   ' abc.
                   f.btn_listwkUP.PerformClick()
                   Assert.Equal("abc", items())
                   f.btn_listWKDW.PerformClick()
                   Assert.Equal("bac", items())
                   ' The item is removed and reinserted one place lower, and the selection follows
                   ' it to index 1.
                   Assert.Equal(1, f.list_Work.SelectedIndex)
                   f.btn_listWKDW.PerformClick()
                   ' The first click moves a to the end; the second gives j = 3, which is not
                   ' below Count 3, so it is ignored.
                   f.btn_listWKDW.PerformClick()
                   Assert.Equal("bca", items())
                   f.btn_listwkUP.PerformClick()
                   Assert.Equal("bac", items())
                   f.btn_listWKDL.PerformClick()
                   Assert.Equal("bc", items())
                   f.btn_listWKCL.PerformClick()
                   Assert.Empty(f.list_Work.Items)
                   ' With nothing selected, SelectedIndex is -1, so deleting from the empty list
                   ' does nothing and raises no error.
                   f.btn_listWKDL.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Sub A_saved_favourites_list_loads_back()
        UI.Run(Sub()
                   Dim f = UI.Start()
                   Dim file = UI.NewFolder() & "/list.txt"
                   f.Button17.PerformClick()
                   f.list_Work.Items.AddRange({"/p/a.jpg", "/p/b.jpg"})
                   UI.Answer(UI.TypeFile(f.SaveFileDialog1, file))
                   f.btn_ListWKSave.PerformClick()
                   ' Save writes one path per line, in list order.
                   Assert.Equal({"/p/a.jpg", "/p/b.jpg"}, IO.File.ReadAllLines(file))
                   f.list_Work.Items.Add("/p/c.jpg")
                   UI.Answer(UI.Press(DialogResult.Yes), UI.TypeFile(f.OpenFileDialog1, file))
                   ' Once Yes is answered, the loaded list replaces the current one, so /p/c.jpg,
                   ' added after the save, is gone.
                   f.btn_ListWkLoad.PerformClick()
                   Assert.Equal({"/p/a.jpg", "/p/b.jpg"}, f.list_Work.Items.Cast(Of String)())
                   Assert.Equal("お気に入りファイル(*.txt)|*.txt", f.OpenFileDialog1.Filter)
               End Sub)
    End Sub

    <Fact>
    Sub Saved_settings_are_read_back_by_the_next_start()
        Dim ini = crntDir & "/環境.ini"
        ' The file's bytes are kept so Finally can put the real settings back even if an assertion
        ' fails.
        Dim before = IO.File.ReadAllBytes(ini)
        Try
            UI.Run(Sub()
                       Dim f = UI.Start()
                       f.Button16.PerformClick()
                       ' A size that is not a number is reported and leaves the file as it was.
                       f.txt_ThumbSize.Text = "大"
                       UI.Answer(UI.Press(DialogResult.OK))
                       f.btn_SaveConfig.PerformClick()
                       Assert.StartsWith("処理：セーブエラー", f.list_Err.Items(0))
                       Assert.Equal(before, IO.File.ReadAllBytes(ini))
                       ' Index 4 is 1倍に戻す, the fifth item that Main_Load adds.
                       f.cmb_OP_ZoomType.SelectedIndex = 4
                       f.cmb_OP_PlayTime.Text = "7"
                       f.txt_ThumbSize.Text = "90"
                       f.txt_PRN_ML.Text = "25"
                       UI.Answer(UI.Press(DialogResult.OK))
                       f.btn_SaveConfig.PerformClick()
                       ' A second Start runs Main_Load, whose Load_Config reads the saved file
                       ' back into the shared variables.
                       f = UI.Start()
                       Assert.Equal("1倍に戻す", ZoomType)
                       ' The play time of 7 seconds comes back as a Timer1 interval of 7000 ms.
                       Assert.Equal(7000, f.Timer1.Interval)
                       Assert.Equal(90, thumbY)
                       ' Main_Load sets the height to thumbY * thumbR, so a height of 90 with
                       ' thumbY 90 means one row.
                       Assert.Equal(90, f.pic_thumb.Height)
                       Assert.Equal("25", f.txt_PRN_ML.Text)
                   End Sub)
        Finally
            IO.File.WriteAllBytes(ini, before)
        End Try
    End Sub

    <Fact>
    Sub Error_log_shows_a_bad_picture_and_clears()
        UI.Run(Sub()
                   Dim f = UI.Start()
                   FldPath = UI.NewFolder()
                   ' The .jpg extension lets the file pass the search filter, but opening it fails
                   ' and is logged as イメージオープン.
                   IO.File.WriteAllText(FldPath & "/bad.jpg", "not a picture")
                   f.btn_Search.PerformClick()
                   f.ListPicFile.SelectedIndex = 0
                   f.Button21.PerformClick()
                   ' Button21 shows the エラーログ page, and its Enter handler selects the last line,
                   ' the newest error.
                   Assert.Equal(f.list_Err.Items.Count - 1, f.list_Err.SelectedIndex)
                   Assert.StartsWith("処理：イメージオープン", f.list_Err.SelectedItem)
                   f.Button25.PerformClick()
                   Assert.Empty(f.list_Err.Items)
               End Sub)
    End Sub

    <Fact>
    Sub End_button_closes_the_program()
        UI.Run(Sub()
                   Dim f = UI.Start()
                   f.btn_End.PerformClick()
                   ' btn_End_Click calls Me.Close, after which the form must be disposed.
                   Assert.True(f.IsDisposed)
               End Sub)
    End Sub
End Class
