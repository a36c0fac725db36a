Partial Public Class Main
    Inherits Form

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'ワークスペースを求める
        Dim workingRect As Rectangle = Screen.PrimaryScreen.WorkingArea

        'フォームの位置をワークスペースの左上にする
        Me.Location = New Point(0, 0)

        'フォームの大きさをワークスペースの大きさにする
        Me.Size = New Size(workingRect.Width, workingRect.Height)
        SplitContainer1.Dock = DockStyle.Fill
        SplitContainer1.SplitterDistance = 60
        Splc.Dock = DockStyle.Fill
        Pic_SlideShow.Location = New Point(0, 0)
        Pic_SlideShow.Size = New Size(workingRect.Width, workingRect.Height)
        'ボタン画像の設定
        ' Bitmap.FromFile throws if a button image is missing, which stops the rest of the
        ' load. Each image file stays locked while its bitmap is in use.
        Button22.Image = Bitmap.FromFile(crntDir + "/btn/btn1.gif")
        Button23.Image = Bitmap.FromFile(crntDir + "/btn/btn2.gif")
        Button24.Image = Bitmap.FromFile(crntDir + "/btn/btn4.gif")
        Button10.Image = Bitmap.FromFile(crntDir + "/btn/btn_b1.gif")
        Button11.Image = Bitmap.FromFile(crntDir + "/btn/btn_b2.gif")
        Button12.Image = Bitmap.FromFile(crntDir + "/btn/btn_b3.gif")
        Button13.Image = Bitmap.FromFile(crntDir + "/btn/btn_b4.gif")
        Button14.Image = Bitmap.FromFile(crntDir + "/btn/btn_z5.gif")
        Button15.Image = Bitmap.FromFile(crntDir + "/btn/btn_z4.gif")
        btn_End.Image = Bitmap.FromFile(crntDir + "/btn/btn_end.gif")
        Button16.Image = Bitmap.FromFile(crntDir + "/btn/btn_tb1.gif")
        Button17.Image = Bitmap.FromFile(crntDir + "/btn/btn_tb2.gif")
        Button18.Image = Bitmap.FromFile(crntDir + "/btn/btn_tb3.gif")
        Button19.Image = Bitmap.FromFile(crntDir + "/btn/btn_tb4.gif")
        Button20.Image = Bitmap.FromFile(crntDir + "/btn/btn_tb5.gif")
        Button21.Image = Bitmap.FromFile(crntDir + "/btn/btn_tb6.gif")
        btn_SetFolda.Image = Bitmap.FromFile(crntDir + "/btn/btn_f1.gif")
        btn_Search.Image = Bitmap.FromFile(crntDir + "/btn/btn_f2.gif")
        btn_Snap.Image = Bitmap.FromFile(crntDir + "/btn/btn_snp.gif")
        btn_Tn.Image = Bitmap.FromFile(crntDir + "/btn/btn_tn.gif")
        btn_Back.Image = Bitmap.FromFile(crntDir + "/btn/btn_back.gif")
        btn_Next.Image = Bitmap.FromFile(crntDir + "/btn/btn_next.gif")
        pnl_Thumb.BorderStyle = BorderStyle.None
        pnl_Menu.Height = 55
        pnl_Menu.Dock = DockStyle.Top
        Splc.Location = New Point(0, 0)
        ' The split view leaves 100 px of the working area height unused.
        Splc.Size = New Size(workingRect.Width, workingRect.Height - 100)
        Splc.SplitterDistance = 200
        Pic_Zoom.Location = New Point(0, 100)
        Pic_Zoom.Dock = DockStyle.Fill
        tb_List.Height = Splc.Panel1.Height - 150
        MyPreWidth = Pic_Zoom.Width / (11 - track_Prev.Value)
        MyPreHeight = Pic_Zoom.Height / (11 - track_Prev.Value)
        cmb_OP_ZoomType.Items.Add("前回の倍率を維持")
        cmb_OP_ZoomType.Items.Add("画面幅に合わせる")
        cmb_OP_ZoomType.Items.Add("画面高に合わせる")
        cmb_OP_ZoomType.Items.Add("画面内で最大にする")
        cmb_OP_ZoomType.Items.Add("1倍に戻す")
        ' The thumbnail panel starts 110 px from the right edge of the working area.
        pnl_Thumb.Left = workingRect.Width - 110
        '設定の読み込み
        Call Load_Config()
        'デフォルトフォルダの表示
        txt_OP_FoldaName.Text = FldPath
        pic_thumb.Height = thumbY * thumbR
        pic_thumb.Dock = DockStyle.Top
        aPD.Picture = Pic_Zoom
        aTN.Picture = pic_thumb
        aTN.btnBack = btn_Back
        aTN.btnNext = btn_Next
        aPD.OpenPicFile(crntDir + "/btn/main.jpg")
        aPD.PrevWidth = MyPreWidth
        Set_WIDTH_HEIGHT()
        Dim Index As Integer
        ' The items are added as Integers, so the selected item is an Integer, not a string.
        For Index = 1 To 20
            cmb_PRN_Y.Items.Add(Index)
            cmb_PRN_T.Items.Add(Index)
        Next Index
        ' Parenting the menu to Pic_Zoom overlays it on the picture's top-left corner at a fixed
        ' 610 x 400 pixels, whatever the screen size.
        tb_Menu.Parent = Pic_Zoom
        tb_Menu.Location = New Point(0, 0)
        ' The designer's 7 x 13 font scale is 1 on Windows; where the form's font measures larger
        ' (Mono), the pages' controls grow and the menu grows with them.
        tb_Menu.Size = New Size(610 * AutoScaleDimensions.Width / 7, 400 * AutoScaleDimensions.Height / 13)
        Pic_Cnv.Parent = TabPage3
        Pic_Cnv.Visible = True
    End Sub

    ''' <summary>
    ''' Both the main folder button and the options folder button open this same dialog.
    ''' </summary>
    Private Sub btn_SetFolda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SetFolda.Click, btn_OP_Setfold.Click
        '画像フォルダ選択ダイアログ
        Dim dlg As New FolderBrowserDialog
        '↓説明
        dlg.Description = "画像フォルダを選択してください。"
        '↓初め 選択状態のフォルダ
        dlg.SelectedPath = 17
        '保存されたフォルダが存在したら、
        If IO.Directory.Exists(FldPath) = True Then
        Else
            ' If the saved folder no longer exists, the sample folder is used. FldPath keeps this
            ' change even when the dialog is cancelled.
            FldPath = crntDir + "/sample"
        End If

        '開いている場所
        Try
            'ディレクトリの文字列の最後が \ でない
            If FldPath.EndsWith("\") = False Then
                ' The trailing backslash stays in FldPath if the user cancels. A path chosen in
                ' the dialog replaces it.
                FldPath = FldPath + "\"
            End If
            dlg.SelectedPath = FldPath
        Catch ex As Exception
            dlg.SelectedPath = 17
        End Try
        dlg.ShowNewFolderButton = False
        'ダイアログを表示する
        If dlg.ShowDialog() = DialogResult.OK Then
            ' フォルダパスを表示する
            FldPath = dlg.SelectedPath
            ' GetAllFiles runs only on OK, so cancelling leaves the current file list unchanged.
            txt_OP_FoldaName.Text = FldPath
            'Readall処理呼ぶ
            Call GetAllFiles(FldPath)
        End If
        ' ダイアログオブジェクトの解放
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Sets the preview's height from its width, keeping the aspect of Img.
    ''' </summary>
    Sub Set_WIDTH_HEIGHT()
        aPD.PrevHeight = Img.Height / (Img.Width / aPD.PrevWidth)
        MyPreHeight = aPD.PrevHeight
    End Sub

    '検索中止フラグ
    Dim flag_StopSh As Boolean

    ''' <summary>
    ''' Lists the pictures of the folder (and its subfolders when chk_Subfld is checked) whose
    ''' extension List_Sukin holds and whose name contains txt_Word: the names in ListPicFile, the
    ''' full paths at the same index in ListPicBack.
    ''' </summary>
    Sub GetAllFiles(ByVal folder As String)
        ListPicFile.Items.Clear()
        ListPicBack.Items.Clear()
        flag_StopSh = False
        btn_StopSh.Visible = True
        Try
            Dim files() As String = IO.Directory.GetFiles(folder, "*", IIf(chk_Subfld.Checked, IO.SearchOption.AllDirectories, IO.SearchOption.TopDirectoryOnly))
            Array.Sort(files)
            For Each file As String In files
                '中止ボタンを受け付ける
                Application.DoEvents()
                If flag_StopSh = True Then
                    Exit For
                End If
                If List_Sukin.Items.Contains(IO.Path.GetExtension(file).TrimStart(".")) And IO.Path.GetFileName(file).Contains(txt_Word.Text) Then
                    ListPicFile.Items.Add(IO.Path.GetFileName(file))
                    ListPicBack.Items.Add(file)
                End If
            Next
        Catch ex As Exception
            'ログリストへの追加
            list_Err.Items.Add("処理：ファイル検索" & ex.ToString)
        End Try
        btn_StopSh.Visible = False
    End Sub

    Private Sub btn_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Search.Click
        Call GetAllFiles(FldPath)
    End Sub

    Private Sub btn_StopSh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_StopSh.Click
        flag_StopSh = True
    End Sub

    ''' <summary>
    ''' Shows the picture chosen in ListPicFile (its path is the same index of ListPicBack) or in
    ''' List_WK2 (the same index of list_Work) at the load-time zoom of the settings.
    ''' </summary>
    Private Sub ListPicFile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPicFile.SelectedIndexChanged, List_WK2.SelectedIndexChanged
        If sender.SelectedIndex < 0 Then
            Exit Sub
        End If
        aPD.ZoomType = ZoomType
        If sender Is ListPicFile Then
            aPD.OpenPicFile(ListPicBack.Items(ListPicFile.SelectedIndex))
        Else
            aPD.OpenPicFile(list_Work.Items(List_WK2.SelectedIndex))
        End If
        aPD.SetZoom()
        aPD.SetPos()
        Set_WIDTH_HEIGHT()
        aPD.Refresh()
    End Sub

    'クイック倍率設定
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click, Button11.Click, Button12.Click, Button13.Click
        If sender Is Button10 Then
            aPD.ZoomType = cmb_OP_ZoomType.Items(4)
        ElseIf sender Is Button11 Then
            aPD.ZoomType = cmb_OP_ZoomType.Items(2)
        ElseIf sender Is Button12 Then
            aPD.ZoomType = cmb_OP_ZoomType.Items(1)
        Else
            aPD.ZoomType = cmb_OP_ZoomType.Items(3)
        End If
        aPD.SetZoom()
        aPD.SetPos()
        aPD.Refresh()
    End Sub

    '縮小画像を常に表示
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Timer_P.Enabled = False
        flag_PicINV = False
        aPD.Refresh()
    End Sub

    'マウスが止まって数秒すると縮小画像を消す
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Timer_P.Enabled = True
    End Sub

    Private Sub Timer_P_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_P.Tick
        ' Timer_P ticks every 100 ms, so the preview goes 3 seconds after the last mouse move.
        cnt_INV += 1
        If cnt_INV = 30 Then
            flag_PicINV = True
            aPD.Refresh()
        End If
    End Sub

    '自動切り替え表示の開始・停止
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        Timer1.Enabled = True
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Chooses the next picture of the list on the shown tb_List tab, the first after the last.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim lst As ListBox = ListPicFile
        If tb_List.SelectedIndex = 1 Then
            lst = List_WK2
        End If
        If lst.Items.Count = 0 Then
            Exit Sub
        End If
        Dim i As Integer = (lst.SelectedIndex + 1) Mod lst.Items.Count
        lst.ClearSelected()
        lst.SelectedIndex = i
    End Sub

    ''' <summary>
    ''' The tabs 通常 and お気に入り: お気に入り lists the file names of list_Work; either starts the
    ''' thumbnails at its list's first picture.
    ''' </summary>
    Private Sub TabPage3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage3.Enter, TabPage4.Enter
        If sender Is TabPage4 Then
            List_WK2.Items.Clear()
            For Each file As String In list_Work.Items
                List_WK2.Items.Add(IO.Path.GetFileName(file))
            Next
        End If
        aTN.FileNo = 0
        aTN.Refresh()
    End Sub

    ''' <summary>
    ''' The tab menu buttons show tb_Menu on their page: 基本設定, お気に入りリスト, スライドショー,
    ''' 大きさ・形式の変更, 印刷, エラーログ.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click, Button17.Click, Button18.Click, Button19.Click, Button20.Click, Button21.Click
        tb_Menu.SelectedIndex = Array.IndexOf(New Object() {Button16, Button17, Button18, Button19, Button20, Button21}, sender)
        tb_Menu.Visible = True
        ' Focus raises the page's Enter, which fills its counts.
        tb_Menu.Focus()
    End Sub

    'タブメニューを閉じる
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, Button7.Click, Button6.Click, Button5.Click, btn_PRN_CL.Click, Button1.Click
        tb_Menu.Visible = False
    End Sub

    ''' <summary>
    ''' Adds the files selected in ListPicFile to the favourites and says so on the picture.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        For Each i As Integer In ListPicFile.SelectedIndices
            list_Work.Items.Add(ListPicBack.Items(i))
        Next
        aPD.MylistMSG(ListPicFile.SelectedIndices.Count & "件をお気に入りリストに登録しました。")
        aPD.Refresh()
    End Sub

    'お気に入りリストの選択項目を一つ上・下へ
    Private Sub btn_listwkUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_listwkUP.Click, btn_listWKDW.Click
        Dim i As Integer = list_Work.SelectedIndex
        Dim j As Integer = i + 1
        If sender Is btn_listwkUP Then
            j = i - 1
        End If
        If i < 0 Or j < 0 Or j >= list_Work.Items.Count Then
            Exit Sub
        End If
        Dim item As Object = list_Work.Items(i)
        list_Work.Items.RemoveAt(i)
        list_Work.Items.Insert(j, item)
        list_Work.SelectedIndex = j
    End Sub

    Private Sub btn_listWKDL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_listWKDL.Click
        If list_Work.SelectedIndex >= 0 Then
            list_Work.Items.RemoveAt(list_Work.SelectedIndex)
        End If
    End Sub

    Private Sub btn_listWKCL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_listWKCL.Click
        list_Work.Items.Clear()
    End Sub

    Private Sub btn_ListWKSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ListWKSave.Click
        Call Save_MyList()
    End Sub

    Private Sub btn_ListWkLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ListWkLoad.Click
        Call Load_MyList()
    End Sub

    '設定の保存
    Private Sub btn_SaveConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SaveConfig.Click
        ZoomType = cmb_OP_ZoomType.Text
        Call Save_Config()
    End Sub

    Private Sub TabPage5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage5.Enter
        lb_SD1.Text = "：スライドショー画像枚数：" & list_Work.Items.Count & "件"
    End Sub

    'エラーログの最新行を表示
    Private Sub TabPage8_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage8.Enter
        list_Err.SelectedIndex = list_Err.Items.Count - 1
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        list_Err.Items.Clear()
    End Sub

    Private Sub btn_End_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_End.Click
        Me.Close()
    End Sub

    '縮小画像一覧の表示・非表示（表示中はその高さだけ上の領域を広げる）
    Private Sub btn_Tn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Tn.Click
        pic_thumb.Visible = Not pic_thumb.Visible
        If pic_thumb.Visible = True Then
            SplitContainer1.SplitterDistance = 60 + pic_thumb.Height
        Else
            SplitContainer1.SplitterDistance = 60
        End If
    End Sub

    'スナップショットモードの切り替え
    Private Sub btn_Snap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Snap.Click
        flag_Snap = Not flag_Snap
        aPD.Refresh()
    End Sub

    ''' <summary>
    ''' Starts the slide show of the favourites from the first picture, full screen without border
    ''' (SlideEnd restores the window). Timer_S moves on every cmb_SDtime seconds; 0 means clicks
    ''' only.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Size = Screen.PrimaryScreen.Bounds.Size
        Pic_SlideShow.Size = Me.ClientSize
        If Val(cmb_SDtime.Text) > 0 Then
            Timer_S.Interval = Val(cmb_SDtime.Text) * 1000
            Timer_S.Enabled = True
        End If
        play_NO = 0
        aSD.CTRL_Slide()
    End Sub

    Private Sub Timer_S_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_S.Tick
        play_NO += 1
        aSD.CTRL_Slide()
    End Sub

    ''' <summary>
    ''' The 画像変換 page enables the options of what is checked: the formats with ファイル形式の変更,
    ''' the sizes with 大きさの変更, the percent or the width, and the height only when the aspect is
    ''' not kept.
    ''' </summary>
    Private Sub chk_CVwith_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_CVwith.CheckedChanged, chk_CVsize.CheckedChanged, op_CVp.CheckedChanged, op_CVd.CheckedChanged, chk_CVwh.CheckedChanged
        GroupBox6.Enabled = chk_CVwith.Checked
        GroupBox7.Enabled = chk_CVsize.Checked
        txt_CVp.Enabled = op_CVp.Checked
        txt_CVw.Enabled = op_CVd.Checked
        chk_CVwh.Enabled = op_CVd.Checked
        txt_CVh.Enabled = op_CVd.Checked And Not chk_CVwh.Checked
    End Sub

    '大きさ・形式の変更（画像フォルダに New… フォルダを作る）
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        aCV.Save_Convert(FldPath)
    End Sub

    '印刷タイプ：通常は大きさ、アルバムは表示数を選ぶ
    Private Sub op_PRN_T1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles op_PRN_T1.CheckedChanged
        gp_PRN_size.Enabled = op_PRN_T1.Checked
        gp_PRN_BUN.Enabled = op_PRN_T2.Checked
    End Sub

    '用紙リスト：既定のプリンタの用紙（一度だけ）
    Private Sub cmb_Psize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Psize.Click
        If cmb_Psize.Items.Count = 0 Then
            cmb_Psize.DisplayMember = "PaperName"
            For Each ps As Printing.PaperSize In New Printing.PrinterSettings().PaperSizes
                cmb_Psize.Items.Add(ps)
            Next
        End If
    End Sub

    Private Sub TabPage7_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage7.Enter
        lb_PRN_pn.Text = "印刷画像枚数：" & list_Work.Items.Count & "件"
    End Sub

    'プレビュー
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Print_Go("PREVIEW")
    End Sub

    '印刷
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Print_Go("PRINT")
    End Sub
End Class
