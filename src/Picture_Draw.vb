''' <summary>
''' Shows a zoomed view of the shared image Img in a PictureBox, with a small preview of the whole
''' image drawn on top at mPrevLeft, mPrevTop and sized mPrevWidth by mPrevHeight. Moving the cursor
''' over the preview sets the offset mCpyX, mCpyY so that the pointed spot of the image lands in the
''' middle of the box, and Paint draws the zoomed image at that offset before the preview and the
''' overlays. The wheel and clicks change mZoom, which is clamped to 0.01–100 and rounded to two
''' decimals, and a horizontal drag resizes the preview. The Picture property must be set before
''' anything happens, because the handlers are bound through the WithEvents field. OpenPicFile loads
''' a file into Img and the background, and SetZoom and SetPos fit and centre the zoomed image.
''' </summary>
Module Picture_Draw
    Public Class PicDraw

#Region "変数"
        Dim mPosX, mPosY, mZoom As Single
        ''' <summary>
        ''' The zoomed image is drawn at minus these values, so they are the zoomed-image pixel that
        ''' appears at the box's top-left corner.
        ''' </summary>
        Dim mCpyX, mCpyY As Single
        ''' <summary>
        ''' Size of the preview in box pixels. The constructor leaves both at zero, and the cursor
        ''' mapping divides by them, so they must be set before use.
        ''' </summary>
        Dim mPrevWidth, mPrevHeight As Single
        Dim mPrevTop, mPrevLeft As Integer
        ''' <summary>
        ''' X position at mouse down, in picBox coordinates. MouseUp adds the drag distance from
        ''' this point to the preview width.
        ''' </summary>
        Dim msDrX As Single
        Dim mZType As String
        ''' <summary>
        ''' Last cursor position in Main.Pic_Zoom client coordinates. It is written on move and
        ''' wheel, and read by Click and by the Enter snapshot.
        ''' </summary>
        Dim mPoint As System.Drawing.Point
        WithEvents picBox As PictureBox
        Dim mMessage As String
#End Region

#Region "プロパティ"
        Public Property Zoom() As Single
            Get
                Return mZoom
            End Get
            Set(ByVal value As Single)
                mZoom = value
            End Set
        End Property
        Public Property PrevWidth() As Single
            Get
                Return mPrevWidth
            End Get
            Set(ByVal value As Single)
                mPrevWidth = value
            End Set
        End Property
        Public Property PrevHeight() As Single
            Get
                Return mPrevHeight
            End Get
            Set(ByVal value As Single)
                mPrevHeight = value
            End Set
        End Property
        Public Property PrevTop() As Integer
            Get
                Return mPrevTop
            End Get
            Set(ByVal value As Integer)
                mPrevTop = value
            End Set
        End Property
        Public Property PrevLeft() As Integer
            Get
                Return mPrevLeft
            End Get
            Set(ByVal value As Integer)
                mPrevLeft = value
            End Set
        End Property
        Public Property Picture() As PictureBox
            Get
                Return picBox
            End Get
            Set(ByVal value As PictureBox)
                picBox = value
            End Set
        End Property
        ''' <summary>
        ''' Holds one of the strings that SetZoom compares against. Any other value leaves the zoom
        ''' as it is, apart from rounding.
        ''' </summary>
        Public Property ZoomType() As String
            Get
                Return mZType
            End Get
            Set(ByVal value As String)
                mZType = value
            End Set
        End Property
#End Region

#Region "ピクチャーバーのイベントを駆動＆メイン画面の設定を反映"
        Public Sub New()
            ' Common.ZoomType is read once here; later changes go through the ZoomType property.
            ' The preview starts at 50,50 and zoom starts at 1.
            mZType = Common.ZoomType
            mZoom = 1
            mPrevTop = 50
            mPrevLeft = 50
        End Sub
        ''' <summary>
        ''' Pressing Enter in snapshot mode saves a SnapX×SnapY crop at the current zoom, centred on
        ''' the spot under the cursor, into crntDir/snapshot.
        ''' </summary>
        Private Sub Pic_Zoom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles picBox.KeyDown
            If flag_Snap = True And e.KeyCode = Keys.Enter Then
                Dim dt As DateTime
                dt = DateTime.Now
                Dim dtstr As String = dt.TimeOfDay.ToString
                dtstr = dtstr.Replace("/", "")
                dtstr = dtstr.Replace(":", "")
                dtstr = dtstr.Replace(".", "")
                ' The name comes from the time of day only, e.g. 13:05:42.1234567 becomes
                ' /New1305421234567.jpg.
                dtstr = "/New" & dtstr & ".jpg"

                Dim bmp As New Bitmap(SnapX, SnapY)
                Dim MyG1 As System.Drawing.Graphics = Graphics.FromImage(bmp)

                ' Maps the cursor from preview pixels to zoomed-image pixels, then moves back half
                ' a snapshot so that spot is in the middle. Example: preview 200 wide, image 1000,
                ' zoom 2, cursor 100 into the preview gives 100×10 = 1000, and minus SnapX/2 = 320
                ' gives 680.
                Dim cpx As Integer = CInt((mPoint.X - mPrevLeft) * (Img.Width * mZoom / mPrevWidth) - SnapX / 2)
                Dim cpy As Integer = CInt((mPoint.Y - mPrevTop) * (Img.Height * mZoom / mPrevHeight) - SnapY / 2)

                ' Draws the whole zoomed image shifted by the crop offset, and the bitmap's bounds
                ' clip it to the crop.
                MyG1.DrawImage(Img, 0 - cpx, 0 - cpy, Img.Width * mZoom, Img.Height * mZoom)
                'ファイルに書き出す
                bmp.Save(crntDir & "/snapshot/" & dtstr)
                'Graphicsオブジェクトを解放する
                MyG1.Dispose()
                'Bitmapオブジェクトを解放する
                bmp.Dispose()
                MessageBox.Show("撮影しました！")
            End If
        End Sub
        ''' <summary>
        ''' The drawing order matters: zoomed image first, then the preview, then the overlays, each
        ''' later layer covering the earlier ones.
        ''' </summary>
        Private Sub DrawZoom(ByVal sender As Object, ByVal e As PaintEventArgs) Handles picBox.Paint

            e.Graphics.DrawImage(Img, -mCpyX, -mCpyY, Img.Width * mZoom, Img.Height * mZoom)

            ' The preview is hidden while flag_PicINV is set. Any mouse move clears the flag
            ' again.
            If flag_PicINV = False Then
                e.Graphics.DrawImage(Img, mPrevLeft, mPrevTop, mPrevWidth, mPrevHeight)
            End If

            If flag_Snap = True Then
                ' The frame is centred in the box, and the view centres the pointed spot there as
                ' well, so it outlines roughly the crop that Enter saves.
                Dim frameLeft As Integer = CInt(Main.Pic_Zoom.Width / 2 - SnapX / 2)
                Dim frameTop As Integer = CInt(Main.Pic_Zoom.Height / 2 - SnapY / 2)
                e.Graphics.DrawRectangle(Pens.Gold, frameLeft, frameTop, SnapX, SnapY)
                ' Two passes offset by 2 pixels, gold and then black, make the text readable on
                ' any background.
                e.Graphics.DrawString("エンターキーで撮影！", MyFont2, Brushes.Gold, Me.picBox.Width / 2 - 150, 0)
                e.Graphics.DrawString("エンターキーで撮影！", MyFont2, Brushes.Black, Me.picBox.Width / 2 + 2 - 150, 2)
                e.Graphics.DrawString("スナップショットモード実行中" & SnapX & "×" & SnapY, MyFont1, Brushes.Gold, Me.picBox.Width / 2 - 150, 25)
                e.Graphics.DrawString("スナップショットモード実行中" & SnapX & "×" & SnapY, MyFont1, Brushes.Black, Me.picBox.Width / 2 + 2 - 150, 27)
            End If

            If Main.chk_OP_info.Checked = True Then
                If Main.chk_OP_InfBK.Checked = True Then
                    e.Graphics.FillRectangle(Brushes.White, 0, 0, Me.picBox.Width, 20)
                End If
                e.Graphics.DrawString("画像サイズ:" & Img.Width & "×" & Img.Height & "倍率:" & Me.mZoom.ToString("F2"), MyFont1, MyBrush1, 0, 0)
            End If

            e.Graphics.DrawString(mMessage, MyFont2, Brushes.Gold, Me.picBox.Width / 2 - 150, Me.picBox.Height / 10)
            e.Graphics.DrawString(mMessage, MyFont2, Brushes.Black, Me.picBox.Width / 2 - 148, Me.picBox.Height / 10 + 2)


        End Sub
        Private Sub Pic_Zoom_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBox.MouseMove

            ' Select gives the box keyboard focus, so Enter and the wheel reach these handlers.
            mPoint = Main.Pic_Zoom.PointToClient(Cursor.Position)
            Me.picBox.Select()

            ' The view follows the cursor only while it is inside the preview rectangle. Outside
            ' it, the last offset stays.
            If (mPoint.X) >= mPrevLeft And (mPoint.X) <= mPrevLeft + mPrevWidth And (mPoint.Y) >= mPrevTop And (mPoint.Y) <= mPrevTop + mPrevHeight Then
                ' Example: preview 200 wide, image 1000, zoom 1, box 800, cursor 50 into the
                ' preview gives 50×5 − 400 = −150, so the image is drawn from x = 150 and pixel
                ' 250 sits at the centre, 400.
                mCpyX = CInt(mPoint.X - mPrevLeft) * (Img.Width * mZoom / mPrevWidth) - Me.picBox.Width / 2
                mCpyY = CInt(mPoint.Y - mPrevTop) * (Img.Height * mZoom / mPrevHeight) - Me.picBox.Height / 2
                Me.picBox.Cursor = Cursors.Cross
            Else
                Me.picBox.Cursor = Cursors.Default
            End If
            ' Any movement resets the counter and shows the preview again.
            cnt_INV = 0
            flag_PicINV = False

            ' This is the class's own Refresh, which repaints picBox at once.
            Me.Refresh()

        End Sub
        Private Sub Pic_Zoom_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBox.MouseDown

            msDrX = Me.picBox.PointToClient(Cursor.Position).X

        End Sub
        Private Sub Pic_Zoom_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBox.MouseUp

            ' Only the horizontal drag counts, and the change in X is the same in either
            ' coordinate space.
            mPrevWidth = mPrevWidth + (Me.picBox.PointToClient(Cursor.Position).X - msDrX)
            mPrevWidth = Math.Max(0, Math.Min(1000, mPrevWidth))
            ' The height keeps the image's aspect ratio. Example: a 1000×500 image and width 300
            ' give 500/(1000/300) = 150. A width of 0 makes the divisor Infinity, so the height
            ' becomes 0.
            mPrevHeight = Img.Height / (Img.Width / mPrevWidth)
            MyPreWidth = mPrevWidth
            MyPreHeight = mPrevHeight

        End Sub
        Private Sub Pic_Zoom_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBox.MouseWheel

            ' The step is shared through value_Baihen, which Set_Scale also uses. A track value of
            ' 5 gives 0.1 per wheel notch.
            value_Baihen = CSng(Main.track_Baihen.Value * 0.02)

            If e.Delta > 0 Then
                mZoom += value_Baihen
            Else
                mZoom -= value_Baihen
            End If
            mZoom = Math.Max(0.01, Math.Min(100, mZoom))
            ' Rounds to two decimals by formatting and parsing, for example 1.234 becomes 1.23.
            mZoom = CSng(mZoom.ToString("F2"))

            ' The offset is worked out again at the new zoom, so the pointed spot stays centred
            ' while zooming.
            mPoint = Main.Pic_Zoom.PointToClient(Cursor.Position)

            If (mPoint.X) >= mPrevLeft And (mPoint.X) <= mPrevLeft + mPrevWidth And (mPoint.Y) >= mPrevTop And (mPoint.Y) <= mPrevTop + mPrevHeight Then
                mCpyX = CInt(mPoint.X - mPrevLeft) * (Img.Width * mZoom / mPrevWidth) - Me.picBox.Width / 2
                mCpyY = CInt(mPoint.Y - mPrevTop) * (Img.Height * mZoom / mPrevHeight) - Me.picBox.Height / 2
                Me.picBox.Cursor = Cursors.Cross
            Else
                Me.picBox.Cursor = Cursors.Default
            End If

            Me.Refresh()

        End Sub
        ''' <summary>
        ''' Uses the position stored by the last move or wheel rather than the click arguments.
        ''' Changes show at the next repaint, since this method does not refresh.
        ''' </summary>
        Private Sub Set_Scale(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBox.Click

            If (mPoint.X) >= mPrevLeft And (mPoint.X) <= mPrevLeft + mPrevWidth And (mPoint.Y) >= mPrevTop And (mPoint.Y) <= mPrevTop + mPrevHeight Then
                Select Case e.Button
                    Case Windows.Forms.MouseButtons.Left
                        ' A click inside the preview changes the zoom by five wheel steps: left
                        ' zooms in, right zooms out.
                        mZoom += value_Baihen * 5
                    Case Windows.Forms.MouseButtons.Right
                        mZoom -= value_Baihen * 5
                End Select
                mZoom = Math.Max(0.01, Math.Min(100, mZoom))
                mZoom = CSng(mZoom.ToString("F2"))
            Else
                Select Case e.Button
                    Case Windows.Forms.MouseButtons.Left
                    Case Windows.Forms.MouseButtons.Right
                        ' A right click outside the preview moves the preview's top-left corner to
                        ' the click. A left click there does nothing.
                        mPrevTop = mPoint.Y
                        mPrevLeft = mPoint.X
                End Select
            End If

        End Sub
        Public Sub SetZoom()
            If mZType = "前回の倍率を維持" Then
            ElseIf mZType = "画面幅に合わせる" Then
                Me.mZoom = CSng(Me.picBox.Width / Img.Width)
            ElseIf mZType = "画面高に合わせる" Then
                Me.mZoom = CSng(Me.picBox.Height / Img.Height)
            ElseIf mZType = "画面内で最大にする" Then
                ' Fits the side with the smaller ratio, so the whole image fits. A 1000×500 image in
                ' an 800×600 view has 0.8 against 1.2, so it fits the width at 0.8.
                If Me.picBox.Width / Img.Width > Me.picBox.Height / Img.Height Then
                    Me.mZoom = CSng(Me.picBox.Height / Img.Height)
                Else
                    Me.mZoom = CSng(Me.picBox.Width / Img.Width)
                End If
            ElseIf mZType = "1倍に戻す" Then
                Me.mZoom = 1
            End If
            ' Rounding can make a fitted image slightly larger than the box, for example a ratio
            ' of 0.806 becomes 0.81.
            mZoom = CSng(mZoom.ToString("F2"))
        End Sub
        ''' <summary>
        ''' Centres the zoomed image in the box and uses the current zoom, so SetZoom should run
        ''' first. Example: box 800, image 1000 at zoom 0.5 gives −(800−500)/2 = −150, which draws
        ''' the image from x = 150.
        ''' </summary>
        Public Sub SetPos()
            mCpyX = -(Me.picBox.Width - (Img.Width * mZoom)) / 2
            mCpyY = -(Me.picBox.Height - (Img.Height * mZoom)) / 2
        End Sub
        Public Sub OpenPicFile(ByVal path As String)
            Try
                Dim fs As New System.IO.FileStream( _
                        path, _
                        System.IO.FileMode.Open, _
                        System.IO.FileAccess.Read)
                ' The background keeps its own copy in memory, so the file can close at once.
                Dim ms As New System.IO.MemoryStream()
                fs.CopyTo(ms)
                fs.Close()
                Main.Pic_Back.Refresh()
                ' The previous background and picture are released once the new ones are loaded.
                Dim back As Image = Main.Pic_Back.Image
                Main.Pic_Back.Image = System.Drawing.Image.FromStream(ms)
                If back IsNot Nothing Then back.Dispose()

                Dim prev As Image = Img
                ' Img comes straight from the file, so the file stays open until Img is disposed.
                Img = Bitmap.FromFile(path)
                If prev IsNot Nothing Then prev.Dispose()

                fs.Dispose()
                SetPos()
            Catch ex As Exception
                ' If loading Img fails after the background has been replaced, the new background
                ' and the old Img stay in place together.
                Main.list_Err.Items.Add("処理：イメージオープン" & ex.ToString)
            End Try
        End Sub
        ''' <summary>
        ''' Stores the text drawn in the middle of the view on every paint. It appears at the next
        ''' repaint.
        ''' </summary>
        Public Sub MylistMSG(ByVal s As String)
            mMessage = s
        End Sub
        Public Sub Refresh()

            picBox.Refresh()

        End Sub
#End Region
    End Class
End Module
