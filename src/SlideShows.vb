' Shows one picture at a time filling the slide box, and keeps the main form's background box
' loaded with the same file. CTRL_Slide opens the file at play_NO from list_Work, binds the slide
' box and repaints it. The Paint handler then computes the scale and the centred position and
' draws Img. Clicking the box moves play_NO forward or back and calls CTRL_Slide again. A click in
' the bottom 200 pixel band, or running past the list, goes to SlideEnd, which restores the window
' and resets play_NO to 0, while the mouse handler only toggles the band's hint strip and
' repaints.
Imports System.IO
Imports System.Drawing.Imaging

Friend Module Slideshows
    Public Class SlideShow
        '==========================
        ' メンバー定義
        '==========================
        Private mPosX As Single                         ' x座標
        Private mPosY As Single                         ' y座標
        ''' <summary>
        ''' Scale factor from SetZOOM; it is recomputed on every paint, so a value set through Zoom
        ''' is overwritten before it is used.
        ''' </summary>
        Private mZoom As Single                         ' 拡大率
        Private mCpyX As Single                         ' x座標
        Private mCpyY As Single                         ' y座標
        Private mPoint As Point
        ''' <summary>
        ''' True while the pointer is in the bottom 200 pixels of the box; Paint then draws the exit
        ''' strip.
        ''' </summary>
        Private mFlagBtn As Boolean = False
        Private mTime_SD As Single = 0
        '==========================
        ' コントロール定義
        '==========================
        ' 画像表示用ピクチャーボックス 
        Private WithEvents picSlideShow As PictureBox

        '==========================
        ' プロパティー定義
        '==========================

        ' 拡大率
        Public Property Zoom() As Integer
            Get
                Return mZoom
            End Get

            Set(ByVal value As Integer)
                mZoom = value

            End Set
        End Property

        ' ピクチャーボックス
        Public Property Picture() As PictureBox
            Get
                Return Me.picSlideShow
            End Get

            Set(ByVal value As PictureBox)
                ' Because the field is WithEvents, assigning a box here moves the Paint, MouseMove
                ' and Click handlers onto that box.
                Me.picSlideShow = value

            End Set
        End Property
        '==========================
        ' 引数:sender, e
        '--------------------------
        ' 画像描画（Paint時に呼ばれる）
        '==========================
        Private Sub SHOW_Picture(sender As Object, e As PaintEventArgs) Handles picSlideShow.Paint
            ' カラーマトリックスの定義
            Dim cm As New ColorMatrix
            ' Matrix33 scales the alpha channel, so matrix_N sets the picture's opacity; the other
            ' entries of a new ColorMatrix stay as the identity.
            cm.Matrix33 = matrix_N

            ' 画像属性の定義 ※拡大した時に綺麗に表示するため
            Dim ia As New ImageAttributes
            ' After the attributes are set, SetZOOM must run before SetPos, since the centring
            ' uses mZoom; the draw then stretches the whole source image into that rectangle.
            ia.SetColorMatrix(cm)

            ' ズーム設定
            SetZOOM()

            ' ポジション設定
            SetPos()

            ' 画像表示
            e.Graphics.DrawImage(
                Img,
                New Rectangle(mPosX,
                               mPosY,
                               Img.Width * mZoom,
                               Img.Height * mZoom),
                0, 0, Img.Width, Img.Height, GraphicsUnit.Pixel, ia)

            ' 解放
            ia.Dispose()
            ' The strip covers the same bottom 200 pixels that next_back treats as the exit area,
            ' and it is drawn after the picture so it lies on top.
            If mFlagBtn = True Then
                e.Graphics.FillRectangle(
              Brushes.Black,
              0, picSlideShow.Height - 200, picSlideShow.Width, 200)

                ' The text tells the user that a click here ends the slideshow; it starts 20
                ' pixels into the strip.
                e.Graphics.DrawString("ここでクリックするとスライドショーを終了させることができます。",
                                        MyFont2, Brushes.AntiqueWhite,
                                        50, picSlideShow.Height - 180)
            End If

        End Sub
        Private Sub Pic_SlideShow_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles picSlideShow.MouseMove
            ' Main.Pic_SlideShow is the box CTRL_Slide binds as picSlideShow, so the cursor
            ' position comes out in this box's coordinates.
            mPoint = Main.Pic_SlideShow.PointToClient(Cursor.Position)
            If mPoint.Y > picSlideShow.Height - 200 Then
                mFlagBtn = True
            Else
                mFlagBtn = False
            End If
            ' Each move repaints the whole picture so the strip appears or disappears at once.
            Me.Refresh()
        End Sub
        '==========================
        ' ズーム設定 
        '==========================
        Private Sub SetZOOM()
            ' 倍率設定
            If picSlideShow.Width / Img.Width > picSlideShow.Height / Img.Height Then
                ' When the box is wider than the picture in ratio, the height sets the scale. For
                ' example, a 1920x1080 box and an 800x600 image give 2.4 against 1.8, so the zoom is
                ' 1080/600 = 1.8 and the picture is drawn at 1440x1080.
                mZoom = picSlideShow.Height / Img.Height
            Else
                ' Otherwise the width sets the scale; a 1000x1000 box and an 800x400 image give
                ' 1.25 against 2.5, so the picture is drawn at 1000x500.
                mZoom = picSlideShow.Width / Img.Width
            End If
        End Sub
        '==========================
        ' ポジション設定 
        '==========================
        Private Sub SetPos()
            ' Halving the leftover space centres the picture; with the 1440x1080 drawing in a
            ' 1920x1080 box, mPosX is 240 and mPosY is 0.
            mPosX = (picSlideShow.Width - Img.Width * mZoom) / 2

            mPosY = (picSlideShow.Height - Img.Height * mZoom) / 2

        End Sub
        Public Sub OpenPicFile(path As String)
            Try
                Dim fs As FileStream = New FileStream(path, FileMode.Open, FileAccess.Read)
                ' The background keeps its own copy in memory, so the file can close at once.
                Dim ms As New MemoryStream()
                fs.CopyTo(ms)
                fs.Close()
                ' 背景画像を一旦ロード
                Main.Pic_Back.Refresh()
                ' The previous background and slide are released once the new ones are loaded.
                Dim back As Image = Main.Pic_Back.Image
                ' Image.FromStream needs its stream to stay open for the image's life, so ms is
                ' left open.
                Main.Pic_Back.Image = Image.FromStream(ms)
                If back IsNot Nothing Then back.Dispose()
                Dim prev As Image = Img
                ' Img, the image Paint draws, is loaded separately from the file path.
                Img = Image.FromFile(path)
                If prev IsNot Nothing Then prev.Dispose()
                fs.Dispose()
            Catch ex As Exception
                ' Any failure is only logged to list_Err; the steps after it are skipped, so
                ' earlier images may stay in place.
                Main.list_Err.Items.Add("処理：スライドイメージオープン" + ex.ToString())
            End Try
        End Sub
        Public Sub CTRL_Slide()
            ' Running past the last item ends the show instead of opening a file.
            If play_NO >= Main.list_Work.Items.Count Then
                SlideEnd()
                Exit Sub
            End If
            Main.Pic_SlideShow.Visible = True
            OpenPicFile(Main.list_Work.Items(play_NO))
            ' The box is bound after the file is opened and before Refresh, since Refresh paints
            ' through picSlideShow.
            Me.Picture = Main.Pic_SlideShow
            Me.Refresh()
        End Sub
        Public Sub SlideEnd()
            'ウィンドウを通常に戻す
            Main.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            ' The form gets a sizable border again and fills the primary screen's working area.
            Main.Width = Screen.PrimaryScreen.WorkingArea.Width
            Main.Height = Screen.PrimaryScreen.WorkingArea.Height
            ' Timer_S is turned off and the box hidden, and play_NO goes back to 0 so the next
            ' show starts at the first item.
            Main.Timer_S.Enabled = False
            Main.Pic_SlideShow.Visible = False
            play_NO = 0
        End Sub
        Private Sub next_back(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picSlideShow.Click
            mPoint = Main.Pic_SlideShow.PointToClient(Cursor.Position)
            ' A click in the bottom band ends the show without changing play_NO here; SlideEnd
            ' resets it.
            If mPoint.Y > picSlideShow.Height - 200 Then
                SlideEnd()
                Exit Sub
            End If

            ' Left moves forward and right moves back; any other button keeps the index and just
            ' reloads the same slide.
            Select Case e.Button
                Case Windows.Forms.MouseButtons.Left
                    play_NO += 1
                Case Windows.Forms.MouseButtons.Right
                    play_NO -= 1
            End Select
            If play_NO < 0 Then
                play_NO = 0
            End If
            ' Going past the end wraps to the start: with 5 items, a left click at index 4 gives 5
            ' and then 0. Going below 0 stops at 0 instead.
            If play_NO >= Main.list_Work.Items.Count Then
                play_NO = 0
            End If
            Me.CTRL_Slide()
        End Sub
        '=========================
        ' 再描画
        '=========================
        Public Sub Refresh()
            ' Control.Refresh repaints at once, which runs SHOW_Picture.
            picSlideShow.Refresh()
        End Sub

    End Class
End Module
