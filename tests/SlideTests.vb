''' <summary>
''' Tests the full-screen slide show that is played from list_Work, the list StartWithFavourites
''' fills. Each test runs inside UI.Run on the UI thread. It fills list_Work with blank pictures
''' whose widths tell them apart, then clicks Button18, sets cmb_SDtime to the seconds per slide and
''' clicks Button3. Timer_S ticks are raised directly rather than waited for, so each tick moves
''' exactly one slide. The tests check the form's border and size while the show runs and again
''' after it ends.
''' </summary>
Public Class SlideTests
    Private Function StartWithFavourites(seconds As String, ParamArray widths() As Integer) As Main
        Dim f = UI.Start()
        Dim dir = UI.NewFolder()
        For Each w In widths
            ' Each picture is 20 high and as wide as its width argument, so Img.Width later shows
            ' which slide is on screen.
            f.list_Work.Items.Add(UI.Picture(dir & "/p" & w & ".jpg", w, 20))
        Next
        f.Button18.PerformClick()
        f.cmb_SDtime.Text = seconds
        f.Button3.PerformClick()
        Return f
    End Function

    <Fact>
    Sub Slide_show_starts_full_screen_moves_on_and_ends_past_the_last()
        UI.Run(Sub()
                   Dim f = StartWithFavourites("2", 30, 40)
                   Assert.Equal(FormBorderStyle.None, f.FormBorderStyle)
                   Assert.Equal(Screen.PrimaryScreen.Bounds.Size, f.Size)
                   Assert.True(f.Pic_SlideShow.Visible)
                   Assert.Equal(f.ClientSize, f.Pic_SlideShow.Size)
                   Assert.Equal(30, Img.Width)
                   ' 30 x 20 fills the screen's width and keeps its sides.
                   Assert.Equal(CSng(f.Pic_SlideShow.Width / 30), UI.Field(UI.Field(f, "aSD"), "mZoom"))
                   Assert.True(f.Timer_S.Enabled)
                   Assert.Equal(2000, f.Timer_S.Interval)
                   Dim slide = Img, back = f.Pic_Back.Image
                   ' One tick moves to the next favourite, the 40-wide picture.
                   UI.Raise(f.Timer_S, "Tick", EventArgs.Empty)
                   Assert.Equal(40, Img.Width)
                   ' The previous slide and background are released.
                   Assert.Throws(Of ArgumentException)(Function() slide.Width)
                   Assert.Throws(Of ArgumentException)(Function() back.Width)
                   ' A tick past the last slide ends the show, restores the sizable border and
                   ' sizes the form to the working area.
                   UI.Raise(f.Timer_S, "Tick", EventArgs.Empty)
                   Assert.False(f.Pic_SlideShow.Visible)
                   Assert.False(f.Timer_S.Enabled)
                   Assert.Equal(FormBorderStyle.Sizable, f.FormBorderStyle)
                   Assert.Equal(Screen.PrimaryScreen.WorkingArea.Size, f.Size)
               End Sub)
    End Sub

    <Fact>
    Sub Zero_seconds_leaves_the_timer_off()
        UI.Run(Sub()
                   ' Zero seconds still shows the first slide, but the timer is never started.
                   Dim f = StartWithFavourites("0", 30)
                   Assert.True(f.Pic_SlideShow.Visible)
                   Assert.False(f.Timer_S.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub An_empty_favourites_list_ends_at_once()
        UI.Run(Sub()
                   ' With no widths given, list_Work stays empty and the show ends as soon as
                   ' Button3 is clicked.
                   Dim f = StartWithFavourites("5")
                   Assert.False(f.Pic_SlideShow.Visible)
                   Assert.False(f.Timer_S.Enabled)
                   Assert.Equal(FormBorderStyle.Sizable, f.FormBorderStyle)
               End Sub)
    End Sub
End Class
