''' <summary>
''' Prints the files listed in Main.list_Work, either one picture per page or a grid of several per
''' page, with sizes and layout read from controls on Main. Print_Go builds a PrintDocument, sets
''' the paper, margins and orientation, and works out the number of cells per page and the number of
''' pages. It then either calls Print once per page or shows a preview. pd_PrintPage draws one page
''' per call and leaves HasMorePages false. The module counter cnt_img carries the next list index
''' from one call to the next, so it must be reset to 0 before each run.
''' </summary>
Module Print_img
    ''' <summary>
    ''' Index in list_Work of the next file to print, kept between page events.
    ''' </summary>
    Dim cnt_img As Integer = 0
    ''' <summary>
    ''' cnt_PP is the number of grid cells per page and is set only in grid mode. cnt_Loop is the
    ''' number of pages to print.
    ''' </summary>
    Dim cnt_PP, cnt_Loop As Integer
    Private Sub pd_PrintPage(ByVal sender As System.Object, _
        ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' A local Img, so that printing leaves the viewer's picture as it is.
        Dim Img As Image

        ' 印刷範囲（マージンを設定した相対座標）の左上 X と Y 座標の計算
        Dim X As Integer = e.MarginBounds.Left
        Dim Y As Integer = e.MarginBounds.Top

        ' 印刷範囲（マージンを設定した相対座標）の右下 X と Y 座標の計算
        Dim BX As Integer = e.MarginBounds.Right
        Dim BY As Integer = e.MarginBounds.Bottom

        ' 印刷範囲（マージンを設定した相対座標）の幅と高さを求める
        Dim Width As Integer = e.PageBounds.Right - e.PageBounds.Left - X _
            - (e.PageBounds.Right - BX)
        ' Both expressions reduce to the margin size less the page origin, here BY − Y −
        ' PageBounds.Top, and the width likewise to BX − X − PageBounds.Left.
        Dim Height As Integer = e.PageBounds.Height - e.PageBounds.Top - Y _
            - (e.PageBounds.Height - BY)

        ' 印刷範囲（マージンを設定した相対座標）の左上座標（X, Y）に、マージンの
        ' 設定に関係なく印刷ページで実際に印刷可能な範囲の左上座標（X, Y）を
        ' 足しこむ。
        ' 印刷可能なページ幅（e.PageBounds）からプリント幅（e.MarginBounds）
        ' を引くことにより、プリンタにより異なる印刷不可領域の幅・高さが求められる

        If Main.op_PRN_T1.Checked = True Then
            ' One-per-page mode: each page event prints the next file in the list.
            Try
                Img = Bitmap.FromFile(Main.list_Work.Items.Item(cnt_img))
            Catch ex As Exception
                ' A file that is not a picture, or is gone, gives a blank page.
                Main.list_Err.Items.Add("処理：印刷" & ex.ToString)
                ' The index still moves on, so the later pages stay paired with the later files,
                ' because the page count was fixed from the list size.
                cnt_img += 1
                Exit Sub
            End Try
            Dim offsetY As Integer
            Dim offsetX As Integer
            offsetX = 0
            offsetY = 0
            Dim x2, y2 As Single
            ' S1 keeps the image's own size, S2 fits the whole image with its aspect ratio, and S3
            ' stretches it to the area. If none is checked, the size stays 0 and nothing is drawn.
            ' Example for S2: area 700×1000 and image 1400×1000 give 0.5 against 1.0, so the image
            ' fits the width at 700×500.
            If Main.op_PRN_S1.Checked = True Then
                x2 = Img.Width
                y2 = Img.Height
            ElseIf Main.op_PRN_S2.Checked = True Then
                If Width / Img.Width > Height / Img.Height Then
                    y2 = Img.Height * (Height / Img.Height)
                    x2 = Img.Width * (Height / Img.Height)
                Else
                    y2 = Img.Height * (Width / Img.Width)
                    x2 = Img.Width * (Width / Img.Width)
                End If
            ElseIf Main.op_PRN_S3.Checked = True Then
                x2 = Width
                y2 = Height
            End If
            If Main.chk_PRN_center.Checked = True Then
                ' Centres the image in the margin area. An S1 image larger than the area gets a
                ' negative offset.
                offsetX = CInt((Width - x2) / 2)
                offsetY = CInt((Height - y2) / 2)
            Else
                offsetX = 0
                offsetY = 0
            End If
            e.Graphics.DrawImage(Img, e.MarginBounds.Left + offsetX, _
                            e.MarginBounds.Top + offsetY, x2, y2)
            ' Disposing releases the file that FromFile holds open.
            Img.Dispose()
            cnt_img += 1
        Else
            Dim drx, dry As Single
            Dim w2 As Single
            Dim h2 As Single
            Dim spx, spy As Integer
            Dim cellHeight As Single
            Dim cellWidth As Single
            drx = 0
            dry = 0
            w2 = 0
            h2 = 0
            spx = Main.txt_PRN_spx.Text
            spy = Main.txt_PRN_spy.Text
            ' cellWidth is for cmb_PRN_Y columns with spx gaps, and cellHeight for cmb_PRN_T rows
            ' with spy gaps. Example: width 700, 3 columns, gap 20 gives
            ' (700-40)/3 = 220.
            cellWidth = (Width - (Main.txt_PRN_spx.Text * (Main.cmb_PRN_Y.Text - 1))) / Main.cmb_PRN_Y.Text
            cellHeight = (Height - (Main.txt_PRN_spy.Text * (Main.cmb_PRN_T.Text - 1))) / Main.cmb_PRN_T.Text
            ' Fills up to cnt_PP cells and stops when the list runs out, so the last page can be
            ' partly empty.
            For j As Integer = 0 To cnt_PP - 1
                If cnt_img = Main.list_Work.Items.Count Then
                    Exit For
                Else
                    Try
                        Img = Bitmap.FromFile(Main.list_Work.Items.Item(cnt_img))
                    Catch ex As Exception
                        ' Such a file leaves its cell empty.
                        Main.list_Err.Items.Add("処理：印刷" & ex.ToString)
                        cnt_img += 1
                        Continue For
                    End Try
                    ' Picks the side to fit first by comparing the space left over in pixels, not
                    ' the ratios. Example: cell 220×300 and image 400×200 give −180 against 100,
                    ' so it fits the width to 220×110.
                    If cellWidth - Img.Width > cellHeight - Img.Height Then
                        h2 = Img.Height * (cellHeight / Img.Height)
                        w2 = Img.Width * (cellHeight / Img.Height)
                        ' Fits the cell height first, and refits by width if that is too wide.
                        If w2 > cellWidth Then
                            h2 = Img.Height * (cellWidth / Img.Width)
                            w2 = Img.Width * (cellWidth / Img.Width)
                        End If
                    Else
                        h2 = Img.Height * (cellWidth / Img.Width)
                        w2 = Img.Width * (cellWidth / Img.Width)
                        If h2 > cellHeight Then
                            h2 = Img.Height * (cellHeight / Img.Height)
                            w2 = Img.Width * (cellHeight / Img.Height)
                        End If
                    End If

                    If Main.chk_PRN_center.Checked = True Then
                        drx = cellWidth / 2 - w2 / 2
                        dry = cellHeight / 2 - h2 / 2
                    Else
                        drx = 0
                        dry = 0
                    End If

                    ' Cells fill left to right, then top to bottom. Example with 3 columns and gap
                    ' 20: j = 4 is column 1, so X = 220 + 20 + drx.
                    X = Int(j Mod Main.cmb_PRN_Y.Text) * cellWidth + Int(j Mod Main.cmb_PRN_Y.Text) * spx + drx
                    ' The division is floating-point and Int floors it, so j = 4 with 3 columns
                    ' gives row Int(1.33) = 1.
                    Y = Int(j / Main.cmb_PRN_Y.Text) * cellHeight + Int(j / Main.cmb_PRN_Y.Text) * spy + dry
                    e.Graphics.DrawImage(Img, e.MarginBounds.Left + X, _
                                     e.MarginBounds.Top + Y, w2, h2)
                    Img.Dispose()
                    cnt_img += 1
                End If

            Next
        End If

    End Sub
    Public Sub Print_Go(ByVal mode As String)
        ' PrintDocument オブジェクトを作成
        Dim pd As New System.Drawing.Printing.PrintDocument()
        ' PrintPage イベントに印刷処理を行うメソッドを設定する
        AddHandler pd.PrintPage, AddressOf pd_PrintPage
        ' The selected item is used directly as the PaperSize.
        pd.DefaultPageSettings.PaperSize = Main.cmb_Psize.SelectedItem
        pd.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(Main.txt_PRN_ML.Text, Main.txt_PRN_MR.Text, Main.txt_PRN_MT.Text, Main.txt_PRN_MB.Text)
        ' Portrait when op_PRN_Ptate is checked, landscape otherwise.
        If Main.op_PRN_Ptate.Checked = True Then
            pd.DefaultPageSettings.Landscape = False
        Else
            pd.DefaultPageSettings.Landscape = True
        End If

        ' PrintPage イベントが発生して印刷処理が行われる
        If Main.op_PRN_T2.Checked = True Then
            cnt_PP = Main.cmb_PRN_Y.Text * Main.cmb_PRN_T.Text
            ' Pages are the file count divided by cells per page, rounded up. Example: 7 files and
            ' 6 cells give Int(6/6) + 1 = 2. An empty list gives Int(−1/6) + 1 = 0.
            cnt_Loop = Int((Main.list_Work.Items.Count - 1) / cnt_PP) + 1
        Else
            cnt_Loop = Main.list_Work.Items.Count
        End If
        If mode = "PRINT" Then
            ' The counter is reset so that the run starts at the first file.
            cnt_img = 0
            For i As Integer = 0 To cnt_Loop - 1
                ' Each Print call yields one page, because pd_PrintPage never sets HasMorePages,
                ' so it is called once per page.
                pd.Print()
            Next
        ElseIf mode = "PREVIEW" Then
            'print preivew
            'インスタンスを生成する
            Dim ppd As New PrintPreviewDialog()
            ' The preview renders the document once from cnt_img 0, so it shows the first page's
            ' content.
            cnt_img = 0
            '印刷ドキュメントを設定する
            ppd.Document = pd
            'ダイアログを表示する
            ppd.ShowDialog()
            ppd.Close()
            ppd.Dispose()

        End If

        pd.Dispose()

    End Sub

End Module
