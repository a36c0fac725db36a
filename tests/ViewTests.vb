''' <summary>
''' Tests how a chosen picture is sized in Pic_Zoom, the preview hiding on Timer_P and automatic
''' switching on Timer1. The tests read the zoom from the private field aPD by reflection. A wide
''' 2000 × 500 picture and a tall 300 × 1200 picture make fitting to the width and fitting to the
''' height give different zooms. Timer ticks are raised by hand, so each tick is exactly one step.
''' ListPicFile allows several selected items, so the tests clear it before choosing another.
''' </summary>
Public Class ViewTests
    ''' <summary>A started Main listing a wide and a tall picture.</summary>
    Private Function StartWithPictures() As Main
        Dim f = UI.Start()
        FldPath = UI.NewFolder()
        UI.Picture(FldPath & "/a.jpg", 2000, 500)
        UI.Picture(FldPath & "/b.jpg", 300, 1200)
        f.btn_Search.PerformClick()
        Return f
    End Function

    Private Function Zoom(f As Main) As Single
        ' aPD is late-bound here, so Zoom is read from its runtime type.
        Return UI.Field(f, "aPD").Zoom
    End Function

    <Fact>
    Sub Choosing_a_picture_shows_it_at_the_zoom_of_the_settings()
        UI.Run(Sub()
                   Dim f = StartWithPictures()
                   Dim w = f.Pic_Zoom.Width, h = f.Pic_Zoom.Height
                   f.ListPicFile.SelectedIndex = 0
                   Assert.Equal(New Size(2000, 500), Img.Size)
                   ' The start-up setting fits the wide picture to the view's width, rounded to
                   ' two places: a view 1000 wide gives 0.5.
                   Assert.Equal(CSng(Math.Round(w / 2000, 2)), Zoom(f))
                   ' The preview keeps the 2000:500 ratio, so its width is four times its height
                   ' to within two places.
                   Assert.Equal(UI.Field(f, "aPD").PrevWidth / 4, UI.Field(f, "aPD").PrevHeight, 2)

                   ' The global ZoomType is set to the value that gives a zoom of exactly 1.
                   ZoomType = "1倍に戻す"
                   ' Setting SelectedIndex on a multi-select list adds to the selection, so it is
                   ' cleared first to leave index 1 as the only item chosen.
                   f.ListPicFile.ClearSelected()
                   f.ListPicFile.SelectedIndex = 1
                   Assert.Equal(New Size(300, 1200), Img.Size)
                   Assert.Equal(1.0F, Zoom(f))
               End Sub)
    End Sub

    <Fact>
    Sub Quick_zoom_buttons_give_1x_height_width_and_inside()
        UI.Run(Sub()
                   Dim f = StartWithPictures()
                   Dim w = f.Pic_Zoom.Width, h = f.Pic_Zoom.Height
                   f.ListPicFile.SelectedIndex = 0
                   ' Button10 gives a zoom of 1, Button11 fits the height, Button12 fits the width
                   ' and Button13 fits the whole picture inside the view.
                   f.Button10.PerformClick()
                   Assert.Equal(1.0F, Zoom(f))
                   f.Button11.PerformClick()
                   Assert.Equal(CSng(Math.Round(h / 500, 2)), Zoom(f))
                   f.Button12.PerformClick()
                   Assert.Equal(CSng(Math.Round(w / 2000, 2)), Zoom(f))
                   f.ListPicFile.ClearSelected()
                   f.ListPicFile.SelectedIndex = 1
                   f.Button13.PerformClick()
                   ' For the tall picture, the height ratio is the smaller one, so it sets the
                   ' zoom.
                   Assert.Equal(CSng(Math.Round(h / 1200, 2)), Zoom(f))
                   ' Larger than the view both ways, with less spare width in pixels but less room in
                   ' ratio by the height: the height sets the zoom, so the whole picture shows.
                   UI.Picture(FldPath & "/c.jpg", 2 * w, 2 * h + 100)
                   f.btn_Search.PerformClick()
                   ' After a new search, c.jpg is the third entry.
                   f.ListPicFile.SelectedIndex = 2
                   f.Button13.PerformClick()
                   Assert.Equal(CSng(Math.Round(h / (2 * h + 100), 2)), Zoom(f))
               End Sub)
    End Sub

    <Fact>
    Sub Preview_hides_after_the_mouse_stops_and_returns_on_a_move()
        UI.Run(Sub()
                   Dim f = UI.Start()
                   f.Button15.PerformClick()
                   Assert.True(f.Timer_P.Enabled)
                   ' Twenty-nine ticks still leave the preview shown; the thirtieth sets
                   ' flag_PicINV.
                   For i = 1 To 29
                       UI.Raise(f.Timer_P, "Tick", EventArgs.Empty)
                   Next
                   Assert.False(flag_PicINV)
                   UI.Raise(f.Timer_P, "Tick", EventArgs.Empty)
                   Assert.True(flag_PicINV)
                   ' A mouse move brings the preview back and resets cnt_INV to 0.
                   UI.Raise(f.Pic_Zoom, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
                   Assert.False(flag_PicINV)
                   Assert.Equal(0, cnt_INV)
                   f.Button14.PerformClick()
                   Assert.False(f.Timer_P.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub Automatic_switching_steps_through_the_list_and_wraps()
        UI.Run(Sub()
                   Dim f = StartWithPictures()
                   f.Button22.PerformClick()
                   Assert.True(f.Timer1.Enabled)
                   ' With nothing selected yet, the first tick shows index 0.
                   UI.Raise(f.Timer1, "Tick", EventArgs.Empty)
                   Assert.Equal(New Size(2000, 500), Img.Size)
                   UI.Raise(f.Timer1, "Tick", EventArgs.Empty)
                   Assert.Equal(New Size(300, 1200), Img.Size)
                   ' A tick past the last entry wraps back to index 0.
                   UI.Raise(f.Timer1, "Tick", EventArgs.Empty)
                   Assert.Equal(0, f.ListPicFile.SelectedIndex)
                   ' The wrap leaves only one item selected, not both.
                   Assert.Equal(1, f.ListPicFile.SelectedIndices.Count)
                   Assert.Equal(New Size(2000, 500), Img.Size)
                   f.Button23.PerformClick()
                   Assert.False(f.Timer1.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub Favourites_tab_lists_the_favourites_and_shows_the_chosen_one()
        UI.Run(Sub()
                   Dim f = StartWithPictures()
                   f.list_Work.Items.Add(FldPath & "/b.jpg")
                   f.list_Work.Items.Add(FldPath & "/a.jpg")
                   f.tb_List.Focus()
                   ' Tab 1 fills List_WK2 with the favourites' names in list_Work's order.
                   f.tb_List.SelectedIndex = 1
                   Assert.Equal({"b.jpg", "a.jpg"}, f.List_WK2.Items.Cast(Of String)())
                   ' On the favourites tab, a tick shows the first favourite, b.jpg.
                   UI.Raise(f.Timer1, "Tick", EventArgs.Empty)
                   Assert.Equal(New Size(300, 1200), Img.Size)
                   f.List_WK2.SelectedIndex = 1
                   Assert.Equal(New Size(2000, 500), Img.Size)
               End Sub)
    End Sub
End Class
