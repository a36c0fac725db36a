''' <summary>
''' Draws a page of thumbnails in a grid and lets a click on a cell select that picture in a list.
''' The page starts at mFileNo and holds thumbC columns by thumbR rows; thumbC is recomputed from
''' the width of the main thumbnail box on each paint, and the click and paging handlers use that
''' value. Which lists are read depends on tb_List's selected tab: tab 0 uses ListPicBack for
''' drawing and ListPicFile for clicks and paging, while tab 1 uses list_Work, with List_WK2 for
''' clicks. The back and next buttons move mFileNo and repaint.
''' </summary>
Friend Module thumb
    '**************************************
    ' サムネイルの制御クラス
    '**************************************

    Public Class Thumbnail


        '**************************************
        ' メンバー定義
        '**************************************
        Private mFileNo As Integer             ' 画像ファイル名のindex 
        Private mMaxFileNo As Integer = 0    ' 総画像数
        ''' <summary>
        ''' Last click position in the thumbnail box's coordinates; mTNX and mTNY hold the column
        ''' and row derived from it.
        ''' </summary>
        Private mMouse As Point                ' マウスポインター座標
        Private WithEvents Picthumbnail As PictureBox     ' サムネイル描画用pic
        Private WithEvents BtnBK As Button               ' 戻るボタン
        Private WithEvents BtnNT As Button                 ' 次へボタン
        Private mTNX As Integer
        Private mTNY As Integer
        ''' <summary>
        ''' Drawn size of the current thumbnail, set by Set_THUMB_WIDTH_HEIGHT before each draw.
        ''' </summary>
        Private mThumbX As Single
        Private mThumbY As Single
        '**************************************
        ' プロパティー定義
        '**************************************

        ' 画像index
        Public Property FileNo() As Integer
            Get
                Return mFileNo
            End Get

            Set(ByVal value As Integer)
                mFileNo = value

            End Set
        End Property

        ' 描画用ピクチャーボックス
        Public Property Picture() As PictureBox
            Get
                Return Me.Picthumbnail
            End Get

            Set(ByVal value As PictureBox)
                ' Picthumbnail is WithEvents, so the box assigned here receives the Paint and
                ' Click handlers; btnBack and btnNext do the same for the button Click handler.
                Me.Picthumbnail = value
            End Set
        End Property

        ' 戻るボタン
        Public Property btnBack() As Button
            Get
                Return Me.BtnBK
            End Get

            Set(ByVal value As Button)
                Me.BtnBK = value

            End Set
        End Property
        ' 次へボタン
        Public Property btnNext() As Button
            Get
                Return Me.BtnNT
            End Get

            Set(ByVal value As Button)
                Me.BtnNT = value

            End Set
        End Property
        '**************************************
        ' 引数: sender, e
        ' サムネイル描画
        '**************************************
        Private Sub DrawThumbnail(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Picthumbnail.Paint

            Dim r, c, w As Integer

            c = 0
            ' r starts at -1 because the first cell always begins a new row, which raises it to 0.
            r = -1
            w = 0

            ' 100 pixels of the box's width are left out before dividing it into columns.
            thumbC = (Main.pic_thumb.Width - 100) / thumbX
            For i As Integer = mFileNo To mFileNo + thumbC * thumbR - 1
                ' w counts the cells visited, and every thumbC-th cell wraps to a new row. With
                ' thumbC 3, cells 0 to 2 fill row 0 and cell 3 starts row 1 at column 0.
                If w Mod thumbC = 0 Then
                    r = r + 1
                    c = 0
                Else
                    c = c + 1
                End If
                If Main.tb_List.SelectedIndex = 0 Then
                    ' An empty list, or a page past its end, stops before reading an item.
                    If i >= Main.ListPicBack.Items.Count Then Exit For
                    Try
                        ImgTN = Image.FromFile(Main.ListPicBack.Items(i))
                        Set_THUMB_WIDTH_HEIGHT()
                        ' Each thumbnail is drawn at its cell's top-left corner with the fitted
                        ' size, then disposed so the file is no longer held open.
                        e.Graphics.DrawImage(ImgTN, c * thumbX, r * thumbY, mThumbX, mThumbY)
                        ImgTN.Dispose()
                    Catch ex As Exception
                        ' A file that is not a picture leaves its cell empty.
                        Main.list_Err.Items.Add("処理：サムネイル" & ex.ToString)
                    End Try
                    ' Reaching the list's last item ends the page early, even if cells remain.
                    If i = Main.ListPicBack.Items.Count - 1 Then
                        Exit For
                    End If
                ElseIf Main.tb_List.SelectedIndex = 1 Then
                    ' Tab 1 repeats the same steps over list_Work.
                    If i >= Main.list_Work.Items.Count Then Exit For
                    Try
                        ImgTN = Image.FromFile(Main.list_Work.Items(i))
                        Set_THUMB_WIDTH_HEIGHT()
                        e.Graphics.DrawImage(ImgTN, c * thumbX, r * thumbY, mThumbX, mThumbY)
                        ImgTN.Dispose()
                    Catch ex As Exception
                        Main.list_Err.Items.Add("処理：サムネイル" & ex.ToString)
                    End Try
                    If i = Main.list_Work.Items.Count - 1 Then
                        Exit For
                    End If

                End If
                w = w + 1
            Next
        End Sub
        '**************************************
        '　サムネイルクリック処理
        '**************************************
        Private Sub pic_thumb_Click(sender As Object, e As EventArgs) Handles Picthumbnail.Click
            ' The cell under the mouse gives the index. For example, with thumbC 5 and 120 pixel
            ' cells, a click at 250,130 is column 2 of row 1, so mFileNo + 7.
            mMouse = Picthumbnail.PointToClient(Cursor.Position)
            mTNX = mMouse.X \ thumbX
            mTNY = mMouse.Y \ thumbY
            Dim i As Integer = mFileNo + mTNY * thumbC + mTNX
            ' The picture is chosen in the list the strip shows, whose handler opens it.
            Dim lst As ListBox = Main.ListPicFile
            If Main.tb_List.SelectedIndex = 1 Then
                lst = Main.List_WK2
            End If
            ' mTNX below thumbC rejects clicks in the margin right of the last column, and the
            ' count check rejects empty cells past the list's end.
            If mTNX < thumbC And i < lst.Items.Count Then
                ' Selections are cleared first so only the clicked item remains selected.
                lst.ClearSelected()
                lst.SelectedIndex = i
            End If
        End Sub

        Public Sub Set_THUMB_WIDTH_HEIGHT()
            ' Fits the thumbnail while keeping its shape, and ImgTN must already hold the picture.
            ' A wide or square picture takes the full cell width and a tall one the full height,
            ' so with thumbX 120 an 800x600 picture is drawn 120 by 90.
            If ImgTN.Width >= ImgTN.Height Then
                mThumbX = thumbX
                mThumbY = ImgTN.Height / (ImgTN.Width / thumbX)
            Else
                mThumbY = thumbY
                ' For a 600x800 picture and thumbY 120, the width is 600 / (800 / 120) = 90.
                mThumbX = ImgTN.Width / (ImgTN.Height / thumbY)
            End If
        End Sub
        '**************************************
        '　再描画
        '**************************************
        Public Sub Refresh()
            Me.Picthumbnail.Refresh()
        End Sub
        '**************************************
        ' 戻る・次へ　ボタンクリック処理
        '**************************************
        Private Sub btn_Click(sender As Object, e As EventArgs) Handles BtnBK.Click, BtnNT.Click
            If Main.tb_List.SelectedIndex = 0 Then
                If sender Is BtnNT Then
                    ' Next is refused when mFileNo is past the count minus thumbC. With 10 items
                    ' and thumbC 4, 6 moves to 10 and is clamped to 9, while 7 stays put.
                    If mFileNo > Main.ListPicFile.Items.Count - thumbC Then
                        Exit Sub
                    End If
                    ' Each press moves by thumbC items, one row of the grid.
                    mFileNo = mFileNo + thumbC
                ElseIf sender Is BtnBK Then
                    mFileNo = mFileNo - thumbC
                End If
                ' The index is kept between 0 and the last item; for an empty list Min gives -1
                ' and Max raises it to 0. Back from 2 with thumbC 4 gives -2, which becomes 0.
                mFileNo = Math.Max(0, Math.Min(Main.ListPicFile.Items.Count - 1, mFileNo))
            ElseIf Main.tb_List.SelectedIndex = 1 Then
                If sender Is BtnNT Then
                    ' Tab 1 pages through list_Work by the same rules.
                    If mFileNo > Main.list_Work.Items.Count - thumbC Then
                        Exit Sub
                    End If
                    mFileNo = mFileNo + thumbC
                ElseIf sender Is BtnBK Then
                    mFileNo = mFileNo - thumbC
                End If
                mFileNo = Math.Max(0, Math.Min(Main.list_Work.Items.Count - 1, mFileNo))

            End If
            ' Repainting redraws the grid from the new mFileNo.
            Me.Refresh()
        End Sub
    End Class
End Module
