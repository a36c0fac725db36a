''' <summary>
''' Reads and writes the program's settings file and the favourites list, moving values between text
''' files, the main form's controls and shared variables. Load_Config parses the settings file in
''' the program folder line by line as comma-separated key and value, and Save_Config writes the
''' same keys back in a matching format. Save_MyList and Load_MyList store the work list as one path
''' per line in a file picked through the form's dialogs. All four routines use the system default
''' encoding, so a file written here reads back unchanged. In the save and list routines, failures
''' are shown in a message box and logged to the form's error list.
''' </summary>
Module LoadSave

    Sub Load_Config()
        Dim tLine As String
        Dim SplitLine() As String
        Dim fname As String = crntDir + "\環境.ini"
        ' Each line is split on commas and its first field is matched against the known keys.
        ' Unknown keys are ignored, and a repeated key overwrites the earlier value.
        Dim r As New System.IO.StreamReader(fname, System.Text.Encoding.Default)
        Do
            tLine = r.ReadLine
            If tLine Is Nothing Then
                Exit Do
            Else
                SplitLine = Split(tLine, ",", , CompareMethod.Binary)
                If SplitLine(0) = "ピクチャフォルダ" Then
                    FldPath = SplitLine(1)
                End If
                If SplitLine(0) = "読込み時倍率" Then
                    Main.cmb_OP_ZoomType.Text = SplitLine(1)
                    ZoomType = SplitLine(1)
                End If
                If SplitLine(0) = "連続再生切り替え時間" Then
                    ' The file holds milliseconds: 3000 shows as 3 seconds in the combo box and
                    ' sets the timer interval to 3000.
                    Main.cmb_OP_PlayTime.Text = CStr(Single.Parse(SplitLine(1)) / 1000)
                    Main.Timer1.Interval = CInt(Single.Parse(SplitLine(1)))
                End If
                If SplitLine(0) = "画像情報表示" Then
                    Main.chk_OP_info.Checked = CBool(SplitLine(1))
                End If
                If SplitLine(0) = "画像情報背景" Then
                    Main.chk_OP_InfBK.Checked = CBool(SplitLine(1))
                End If
                If SplitLine(0) = "サムネイルサイズ" Then
                    Main.txt_ThumbSize.Text = SplitLine(1)
                    ' One value sets both thumbnail sides, so thumbnails are square.
                    thumbX = Int(SplitLine(1))
                    thumbY = thumbX
                End If
                If SplitLine(0) = "サムネイル表示行数" Then
                    Main.cmb_ThumbR.Text = SplitLine(1)
                    thumbR = Int(SplitLine(1))
                End If
                If SplitLine(0) = "印刷余白" Then
                    ' The margins are the four fields after the key, in left, top, right, bottom
                    ' order, matching the line Save_Config writes.
                    Main.txt_PRN_ML.Text = SplitLine(1)
                    Main.txt_PRN_MT.Text = SplitLine(2)
                    Main.txt_PRN_MR.Text = SplitLine(3)
                    Main.txt_PRN_MB.Text = SplitLine(4)
                End If

            End If
        Loop
        r.Close()
    End Sub
    Sub Save_Config()
        Dim fname As String
        fname = crntDir + "\環境.ini"
        Try
            ' The lines are gathered first, so a value that is not a number leaves the file as is.
            Dim w As New System.IO.StringWriter()
            w.WriteLine("ピクチャフォルダ," & Main.txt_OP_FoldaName.Text)
            ' The zoom type comes from the ZoomType variable, not from the combo box that
            ' Load_Config fills.
            w.WriteLine("読込み時倍率," & ZoomType)
            ' Seconds from the combo box are stored as milliseconds, so 2.5 is written as 2500 and
            ' loads back as 2.5.
            w.WriteLine("連続再生切り替え時間," & Single.Parse(Main.cmb_OP_PlayTime.Text) * 1000)
            w.WriteLine("画像情報表示," & CStr(Main.chk_OP_info.Checked))
            w.WriteLine("画像情報背景," & CStr(Main.chk_OP_InfBK.Checked))
            w.WriteLine("サムネイルサイズ," & Main.txt_ThumbSize.Text)
            ' The in-memory thumbnail values are updated while the text is built, before the file
            ' is written.
            thumbX = CInt(Main.txt_ThumbSize.Text)
            thumbY = thumbX
            w.WriteLine("サムネイル表示行数," & Main.cmb_ThumbR.Text)
            thumbR = CInt(Main.cmb_ThumbR.Text)
            w.WriteLine("印刷余白," & Main.txt_PRN_ML.Text & "," & Main.txt_PRN_MT.Text & "," & Main.txt_PRN_MR.Text & "," & Main.txt_PRN_MB.Text)
            ' WriteAllText replaces the whole file, so any key not written here is dropped from
            ' it.
            System.IO.File.WriteAllText(fname, w.ToString(), System.Text.Encoding.Default)
            w.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー")
            'ログリストへの追加
            Main.list_Err.Items.Add("処理：セーブエラー" & ex.ToString)
            Exit Sub
        End Try
        MessageBox.Show("設定変更後は再起動する事をおすすめします。", "注意")
    End Sub

    Sub Save_MyList()
        ' An empty list is reported before the dialog opens, so no empty file is created.
        If Main.list_Work.Items.Count = 0 Then
            MessageBox.Show("保存するアイテムが存在しません！", "注意")
            Exit Sub
        End If
        Main.SaveFileDialog1.Filter = "お気に入りファイル(*.txt)|*.txt"
        Dim dlgResult As DialogResult = Main.SaveFileDialog1.ShowDialog
        If dlgResult = Windows.Forms.DialogResult.OK Then
            Dim fname As String = Main.SaveFileDialog1.FileName
            Try
                ' False overwrites an existing file. Each work-list entry becomes one line, which
                ' Load_MyList reads back.
                Dim w As New System.IO.StreamWriter(fname, False, System.Text.Encoding.Default)
                For Each file As String In Main.list_Work.Items
                    w.WriteLine(file)
                Next
                w.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー")
                'ログリストへの追加
                Main.list_Err.Items.Add("処理：リスト保存" & ex.ToString)
                Exit Sub
            End Try
        End If
    End Sub
    Sub Load_MyList()
        Dim tLine As String
        'リストのクリア
        If MessageBox.Show("お気に入りリストをクリアしてから読込みますか？", "確認", _
                                        MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            ' Without clearing, the loaded entries are appended after the existing ones, and
            ' duplicates are kept.
            Main.list_Work.Items.Clear()
        End If


        Main.OpenFileDialog1.Filter = "お気に入りファイル(*.txt)|*.txt"
        Dim dlgResult As DialogResult = Main.OpenFileDialog1.ShowDialog
        If dlgResult = Windows.Forms.DialogResult.OK Then
            Dim fname As String = Main.OpenFileDialog1.FileName
            'ファイルを読み込む
            Try
                Dim r As New System.IO.StreamReader(fname, System.Text.Encoding.Default)
                Do
                    tLine = r.ReadLine
                    If tLine Is Nothing Then
                        Exit Do
                    Else
                        ' Every line is added as read, blank lines included, with no check that
                        ' the named file exists.
                        Main.list_Work.Items.Add(tLine)
                    End If
                Loop
                r.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー")
                'ログリストへの追加
                Main.list_Err.Items.Add("処理：リスト読込み" & ex.ToString)
                Exit Sub
            End Try
        End If
    End Sub
End Module
