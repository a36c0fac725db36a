Partial Class Main
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Pic_Back = New System.Windows.Forms.PictureBox
        Me.Pic_SlideShow = New System.Windows.Forms.PictureBox
        Me.Pic_Zoom = New System.Windows.Forms.PictureBox
        Me.Splc = New System.Windows.Forms.SplitContainer
        Me.tb_List = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.ListPicFile = New System.Windows.Forms.ListBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.List_WK2 = New System.Windows.Forms.ListBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button24 = New System.Windows.Forms.Button
        Me.Button23 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.btn_StopSh = New System.Windows.Forms.Button
        Me.btn_SetFolda = New System.Windows.Forms.Button
        Me.chk_Subfld = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btn_Search = New System.Windows.Forms.Button
        Me.txt_Word = New System.Windows.Forms.TextBox
        Me.ListPicBack = New System.Windows.Forms.ListBox
        Me.pic_thumb = New System.Windows.Forms.PictureBox
        Me.Pic_Cnv = New System.Windows.Forms.PictureBox
        Me.List_Sukin = New System.Windows.Forms.ListBox
        Me.pnl_Menu = New System.Windows.Forms.Panel
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.btn_End = New System.Windows.Forms.Button
        Me.Label29 = New System.Windows.Forms.Label
        Me.track_Prev = New System.Windows.Forms.TrackBar
        Me.Label28 = New System.Windows.Forms.Label
        Me.track_Baihen = New System.Windows.Forms.TrackBar
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.btn_Tn = New System.Windows.Forms.Button
        Me.btn_Snap = New System.Windows.Forms.Button
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Button21 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.tb_Menu = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.cmb_ThumbR = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.txt_ThumbSize = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.btn_SaveConfig = New System.Windows.Forms.Button
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.chk_OP_info = New System.Windows.Forms.CheckBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.btn_OP_Setfold = New System.Windows.Forms.Button
        Me.chk_OP_InfBK = New System.Windows.Forms.CheckBox
        Me.cmb_OP_PlayTime = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmb_OP_ZoomType = New System.Windows.Forms.ComboBox
        Me.txt_OP_FoldaName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Button7 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btn_ListWkLoad = New System.Windows.Forms.Button
        Me.btn_ListWKSave = New System.Windows.Forms.Button
        Me.btn_listwkUP = New System.Windows.Forms.Button
        Me.btn_listWKCL = New System.Windows.Forms.Button
        Me.btn_listWKDW = New System.Windows.Forms.Button
        Me.btn_listWKDL = New System.Windows.Forms.Button
        Me.list_Work = New System.Windows.Forms.ListBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmb_SDtime = New System.Windows.Forms.ComboBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.lb_SD1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.Button5 = New System.Windows.Forms.Button
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txt_CVh = New System.Windows.Forms.TextBox
        Me.txt_CVw = New System.Windows.Forms.TextBox
        Me.chk_CVwh = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt_CVp = New System.Windows.Forms.TextBox
        Me.op_CVd = New System.Windows.Forms.RadioButton
        Me.op_CVp = New System.Windows.Forms.RadioButton
        Me.chk_CVsize = New System.Windows.Forms.CheckBox
        Me.chk_CVwith = New System.Windows.Forms.CheckBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.op_CVtiff = New System.Windows.Forms.RadioButton
        Me.op_CVgif = New System.Windows.Forms.RadioButton
        Me.op_CVpng = New System.Windows.Forms.RadioButton
        Me.op_CVbmp = New System.Windows.Forms.RadioButton
        Me.op_CVjpg = New System.Windows.Forms.RadioButton
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.Label30 = New System.Windows.Forms.Label
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.btn_PRN_CL = New System.Windows.Forms.Button
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.chk_PRN_center = New System.Windows.Forms.CheckBox
        Me.lb_PRN_pn = New System.Windows.Forms.Label
        Me.gp_PRN_BUN = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txt_PRN_spy = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txt_PRN_spx = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.cmb_PRN_T = New System.Windows.Forms.ComboBox
        Me.cmb_PRN_Y = New System.Windows.Forms.ComboBox
        Me.op_PRN_T2 = New System.Windows.Forms.RadioButton
        Me.gp_PRN_size = New System.Windows.Forms.GroupBox
        Me.op_PRN_S3 = New System.Windows.Forms.RadioButton
        Me.op_PRN_S2 = New System.Windows.Forms.RadioButton
        Me.op_PRN_S1 = New System.Windows.Forms.RadioButton
        Me.op_PRN_T1 = New System.Windows.Forms.RadioButton
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.op_PRN_Pyoko = New System.Windows.Forms.RadioButton
        Me.op_PRN_Ptate = New System.Windows.Forms.RadioButton
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txt_PRN_MB = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txt_PRN_MR = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txt_PRN_MT = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txt_PRN_ML = New System.Windows.Forms.TextBox
        Me.cmb_Psize = New System.Windows.Forms.ComboBox
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.Button25 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.list_Err = New System.Windows.Forms.ListBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_Back = New System.Windows.Forms.Button
        Me.btn_Next = New System.Windows.Forms.Button
        Me.Timer_P = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_S = New System.Windows.Forms.Timer(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.pnl_Thumb = New System.Windows.Forms.Panel
        CType(Me.Pic_Back, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_SlideShow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Zoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Splc.Panel1.SuspendLayout()
        Me.Splc.Panel2.SuspendLayout()
        Me.Splc.SuspendLayout()
        Me.tb_List.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.pic_thumb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Cnv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_Menu.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        CType(Me.track_Prev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.track_Baihen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.tb_Menu.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.gp_PRN_BUN.SuspendLayout()
        Me.gp_PRN_size.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.pnl_Thumb.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pic_Back
        '
        Me.Pic_Back.BackColor = System.Drawing.Color.Blue
        Me.Pic_Back.Location = New System.Drawing.Point(3, 120)
        Me.Pic_Back.Name = "Pic_Back"
        Me.Pic_Back.Size = New System.Drawing.Size(64, 50)
        Me.Pic_Back.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Back.TabIndex = 4
        Me.Pic_Back.TabStop = False
        Me.Pic_Back.Visible = False
        '
        'Pic_SlideShow
        '
        Me.Pic_SlideShow.BackColor = System.Drawing.Color.Black
        Me.Pic_SlideShow.Location = New System.Drawing.Point(5, 413)
        Me.Pic_SlideShow.Name = "Pic_SlideShow"
        Me.Pic_SlideShow.Size = New System.Drawing.Size(31, 33)
        Me.Pic_SlideShow.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_SlideShow.TabIndex = 5
        Me.Pic_SlideShow.TabStop = False
        Me.Pic_SlideShow.Visible = False
        '
        'Pic_Zoom
        '
        Me.Pic_Zoom.BackColor = System.Drawing.SystemColors.Window
        Me.Pic_Zoom.Location = New System.Drawing.Point(0, 0)
        Me.Pic_Zoom.Name = "Pic_Zoom"
        Me.Pic_Zoom.Size = New System.Drawing.Size(96, 174)
        Me.Pic_Zoom.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Zoom.TabIndex = 6
        Me.Pic_Zoom.TabStop = False
        '
        'Splc
        '
        Me.Splc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Splc.Location = New System.Drawing.Point(10, 7)
        Me.Splc.Name = "Splc"
        '
        'Splc.Panel1
        '
        Me.Splc.Panel1.AutoScroll = True
        Me.Splc.Panel1.Controls.Add(Me.tb_List)
        Me.Splc.Panel1.Controls.Add(Me.GroupBox1)
        Me.Splc.Panel1.Controls.Add(Me.ListPicBack)
        Me.Splc.Panel1.Controls.Add(Me.Pic_Back)
        '
        'Splc.Panel2
        '
        Me.Splc.Panel2.Controls.Add(Me.Pic_Zoom)
        Me.Splc.Size = New System.Drawing.Size(406, 176)
        Me.Splc.SplitterDistance = 235
        Me.Splc.SplitterWidth = 5
        Me.Splc.TabIndex = 7
        '
        'tb_List
        '
        Me.tb_List.Controls.Add(Me.TabPage3)
        Me.tb_List.Controls.Add(Me.TabPage4)
        Me.tb_List.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tb_List.Location = New System.Drawing.Point(0, 170)
        Me.tb_List.Name = "tb_List"
        Me.tb_List.SelectedIndex = 0
        Me.tb_List.Size = New System.Drawing.Size(216, 117)
        Me.tb_List.TabIndex = 11
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ListPicFile)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(208, 91)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "通常"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ListPicFile
        '
        Me.ListPicFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListPicFile.FormattingEnabled = True
        Me.ListPicFile.Location = New System.Drawing.Point(3, 3)
        Me.ListPicFile.Name = "ListPicFile"
        Me.ListPicFile.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListPicFile.Size = New System.Drawing.Size(202, 82)
        Me.ListPicFile.TabIndex = 7
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.List_WK2)
        Me.TabPage4.Location = New System.Drawing.Point(4, 21)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(208, 92)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "お気に入り"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'List_WK2
        '
        Me.List_WK2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List_WK2.FormattingEnabled = True
        Me.List_WK2.Location = New System.Drawing.Point(3, 3)
        Me.List_WK2.Name = "List_WK2"
        Me.List_WK2.Size = New System.Drawing.Size(202, 82)
        Me.List_WK2.TabIndex = 18
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Button24)
        Me.GroupBox1.Controls.Add(Me.Button23)
        Me.GroupBox1.Controls.Add(Me.Button22)
        Me.GroupBox1.Controls.Add(Me.btn_StopSh)
        Me.GroupBox1.Controls.Add(Me.btn_SetFolda)
        Me.GroupBox1.Controls.Add(Me.chk_Subfld)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btn_Search)
        Me.GroupBox1.Controls.Add(Me.txt_Word)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(205, 114)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(109, 73)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(32, 35)
        Me.Button24.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.Button24, "選択中のファイルを、お気に入りリストに登録します。")
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.AutoSize = True
        Me.Button23.Location = New System.Drawing.Point(71, 73)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(32, 35)
        Me.Button23.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.Button23, "自動切り替え表示を停止します。")
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.AutoSize = True
        Me.Button22.Location = New System.Drawing.Point(33, 72)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(32, 35)
        Me.Button22.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.Button22, "リストの画像を自動で切り替えて表示します。")
        Me.Button22.UseVisualStyleBackColor = True
        '
        'btn_StopSh
        '
        Me.btn_StopSh.AutoSize = True
        Me.btn_StopSh.Location = New System.Drawing.Point(171, 48)
        Me.btn_StopSh.Name = "btn_StopSh"
        Me.btn_StopSh.Size = New System.Drawing.Size(45, 26)
        Me.btn_StopSh.TabIndex = 13
        Me.btn_StopSh.Text = "中止"
        Me.btn_StopSh.UseVisualStyleBackColor = True
        Me.btn_StopSh.Visible = False
        '
        'btn_SetFolda
        '
        Me.btn_SetFolda.AutoSize = True
        Me.btn_SetFolda.Location = New System.Drawing.Point(4, 19)
        Me.btn_SetFolda.Name = "btn_SetFolda"
        Me.btn_SetFolda.Size = New System.Drawing.Size(24, 24)
        Me.btn_SetFolda.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.btn_SetFolda, "画像フォルダを選択")
        Me.btn_SetFolda.UseVisualStyleBackColor = True
        '
        'chk_Subfld
        '
        Me.chk_Subfld.AutoSize = True
        Me.chk_Subfld.Location = New System.Drawing.Point(33, 49)
        Me.chk_Subfld.Name = "chk_Subfld"
        Me.chk_Subfld.Size = New System.Drawing.Size(138, 17)
        Me.chk_Subfld.TabIndex = 12
        Me.chk_Subfld.Text = "サブフォルダ検索"
        Me.chk_Subfld.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(42, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 12)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "絞り込みキーワード"
        '
        'btn_Search
        '
        Me.btn_Search.AutoSize = True
        Me.btn_Search.Location = New System.Drawing.Point(161, 19)
        Me.btn_Search.Name = "btn_Search"
        Me.btn_Search.Size = New System.Drawing.Size(24, 24)
        Me.btn_Search.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.btn_Search, "選択フォルダのファイルを検索" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "キーワードが空欄の場合はすべて表示")
        Me.btn_Search.UseVisualStyleBackColor = True
        '
        'txt_Word
        '
        Me.txt_Word.Location = New System.Drawing.Point(39, 25)
        Me.txt_Word.Name = "txt_Word"
        Me.txt_Word.Size = New System.Drawing.Size(116, 20)
        Me.txt_Word.TabIndex = 10
        '
        'ListPicBack
        '
        Me.ListPicBack.FormattingEnabled = True
        Me.ListPicBack.Location = New System.Drawing.Point(94, 153)
        Me.ListPicBack.Name = "ListPicBack"
        Me.ListPicBack.Size = New System.Drawing.Size(44, 17)
        Me.ListPicBack.TabIndex = 8
        Me.ListPicBack.Visible = False
        '
        'pic_thumb
        '
        Me.pic_thumb.BackColor = System.Drawing.Color.Transparent
        Me.pic_thumb.Location = New System.Drawing.Point(3, 61)
        Me.pic_thumb.Name = "pic_thumb"
        Me.pic_thumb.Size = New System.Drawing.Size(45, 40)
        Me.pic_thumb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_thumb.TabIndex = 12
        Me.pic_thumb.TabStop = False
        Me.pic_thumb.Visible = False
        '
        'Pic_Cnv
        '
        Me.Pic_Cnv.BackColor = System.Drawing.Color.Black
        Me.Pic_Cnv.Location = New System.Drawing.Point(46, 414)
        Me.Pic_Cnv.Name = "Pic_Cnv"
        Me.Pic_Cnv.Size = New System.Drawing.Size(32, 33)
        Me.Pic_Cnv.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Cnv.TabIndex = 11
        Me.Pic_Cnv.TabStop = False
        Me.Pic_Cnv.Visible = False
        '
        'List_Sukin
        '
        Me.List_Sukin.FormattingEnabled = True
        Me.List_Sukin.Items.AddRange(New Object() {"jpg", "JPG", "jpeg", "JPEG", "bmp", "BMP", "tiff", "TIFF", "pic", "PIC", "gif", "GIF"})
        Me.List_Sukin.Location = New System.Drawing.Point(5, 352)
        Me.List_Sukin.Name = "List_Sukin"
        Me.List_Sukin.Size = New System.Drawing.Size(82, 56)
        Me.List_Sukin.TabIndex = 8
        Me.List_Sukin.Visible = False
        '
        'pnl_Menu
        '
        Me.pnl_Menu.BackColor = System.Drawing.Color.Transparent
        Me.pnl_Menu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_Menu.Controls.Add(Me.GroupBox13)
        Me.pnl_Menu.Controls.Add(Me.Label29)
        Me.pnl_Menu.Controls.Add(Me.track_Prev)
        Me.pnl_Menu.Controls.Add(Me.Label28)
        Me.pnl_Menu.Controls.Add(Me.track_Baihen)
        Me.pnl_Menu.Controls.Add(Me.GroupBox12)
        Me.pnl_Menu.Controls.Add(Me.GroupBox10)
        Me.pnl_Menu.Controls.Add(Me.GroupBox4)
        Me.pnl_Menu.Controls.Add(Me.GroupBox3)
        Me.pnl_Menu.Location = New System.Drawing.Point(3, 4)
        Me.pnl_Menu.Name = "pnl_Menu"
        Me.pnl_Menu.Size = New System.Drawing.Size(755, 56)
        Me.pnl_Menu.TabIndex = 9
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.btn_End)
        Me.GroupBox13.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox13.Location = New System.Drawing.Point(702, 3)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(45, 47)
        Me.GroupBox13.TabIndex = 13
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "終了"
        '
        'btn_End
        '
        Me.btn_End.AutoSize = True
        Me.btn_End.Location = New System.Drawing.Point(8, 15)
        Me.btn_End.Name = "btn_End"
        Me.btn_End.Size = New System.Drawing.Size(24, 24)
        Me.btn_End.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.btn_End, "終了します")
        Me.btn_End.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(607, 39)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(89, 11)
        Me.Label29.TabIndex = 39
        Me.Label29.Text = "縮小画像の比率"
        '
        'track_Prev
        '
        Me.track_Prev.BackColor = System.Drawing.Color.White
        Me.track_Prev.Location = New System.Drawing.Point(604, 5)
        Me.track_Prev.Minimum = 1
        Me.track_Prev.Name = "track_Prev"
        Me.track_Prev.Size = New System.Drawing.Size(96, 45)
        Me.track_Prev.TabIndex = 38
        Me.track_Prev.Value = 5
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(516, 39)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(89, 11)
        Me.Label28.TabIndex = 14
        Me.Label28.Text = "倍率変更の度合"
        '
        'track_Baihen
        '
        Me.track_Baihen.BackColor = System.Drawing.Color.White
        Me.track_Baihen.Location = New System.Drawing.Point(509, 5)
        Me.track_Baihen.Minimum = 1
        Me.track_Baihen.Name = "track_Baihen"
        Me.track_Baihen.Size = New System.Drawing.Size(96, 45)
        Me.track_Baihen.TabIndex = 37
        Me.track_Baihen.Value = 5
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.btn_Tn)
        Me.GroupBox12.Controls.Add(Me.btn_Snap)
        Me.GroupBox12.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(415, 3)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(72, 47)
        Me.GroupBox12.TabIndex = 36
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "その他"
        '
        'btn_Tn
        '
        Me.btn_Tn.AutoSize = True
        Me.btn_Tn.Location = New System.Drawing.Point(36, 15)
        Me.btn_Tn.Name = "btn_Tn"
        Me.btn_Tn.Size = New System.Drawing.Size(24, 24)
        Me.btn_Tn.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.btn_Tn, "縮小画像一覧表示")
        Me.btn_Tn.UseVisualStyleBackColor = True
        '
        'btn_Snap
        '
        Me.btn_Snap.AutoSize = True
        Me.btn_Snap.Location = New System.Drawing.Point(6, 15)
        Me.btn_Snap.Name = "btn_Snap"
        Me.btn_Snap.Size = New System.Drawing.Size(24, 24)
        Me.btn_Snap.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.btn_Snap, "スナップショット エンターキーで撮影")
        Me.btn_Snap.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Button21)
        Me.GroupBox10.Controls.Add(Me.Button20)
        Me.GroupBox10.Controls.Add(Me.Button19)
        Me.GroupBox10.Controls.Add(Me.Button18)
        Me.GroupBox10.Controls.Add(Me.Button17)
        Me.GroupBox10.Controls.Add(Me.Button16)
        Me.GroupBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(222, 3)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(190, 47)
        Me.GroupBox10.TabIndex = 21
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "タブメニュー"
        '
        'Button21
        '
        Me.Button21.AutoSize = True
        Me.Button21.Location = New System.Drawing.Point(156, 15)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(24, 24)
        Me.Button21.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.Button21, "エラーログ")
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.AutoSize = True
        Me.Button20.Location = New System.Drawing.Point(126, 15)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(24, 24)
        Me.Button20.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.Button20, "印刷")
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.AutoSize = True
        Me.Button19.Location = New System.Drawing.Point(96, 15)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(24, 24)
        Me.Button19.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.Button19, "大きさ・形式の変更")
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.AutoSize = True
        Me.Button18.Location = New System.Drawing.Point(66, 15)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(24, 24)
        Me.Button18.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.Button18, "スライドショー")
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.AutoSize = True
        Me.Button17.Location = New System.Drawing.Point(36, 15)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(24, 24)
        Me.Button17.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.Button17, "お気に入りリスト")
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.AutoSize = True
        Me.Button16.Location = New System.Drawing.Point(6, 15)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(24, 24)
        Me.Button16.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.Button16, "基本設定")
        Me.Button16.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button15)
        Me.GroupBox4.Controls.Add(Me.Button14)
        Me.GroupBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(145, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(74, 47)
        Me.GroupBox4.TabIndex = 20
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "縮小画像"
        '
        'Button15
        '
        Me.Button15.AutoSize = True
        Me.Button15.Location = New System.Drawing.Point(36, 15)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(24, 24)
        Me.Button15.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.Button15, "マウスが止まって数秒すると、縮小画像が消えます。")
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.AutoSize = True
        Me.Button14.Location = New System.Drawing.Point(6, 15)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(24, 24)
        Me.Button14.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.Button14, "縮小画像を常に表示します。")
        Me.Button14.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button13)
        Me.GroupBox3.Controls.Add(Me.Button12)
        Me.GroupBox3.Controls.Add(Me.Button11)
        Me.GroupBox3.Controls.Add(Me.Button10)
        Me.GroupBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(4, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(138, 47)
        Me.GroupBox3.TabIndex = 19
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "クイック倍率設定"
        '
        'Button13
        '
        Me.Button13.AutoSize = True
        Me.Button13.Location = New System.Drawing.Point(97, 15)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(24, 24)
        Me.Button13.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.Button13, "画面内で最大にします。")
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.AutoSize = True
        Me.Button12.Location = New System.Drawing.Point(66, 15)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(24, 24)
        Me.Button12.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.Button12, "画面の幅に合わせます。")
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.AutoSize = True
        Me.Button11.Location = New System.Drawing.Point(36, 15)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(24, 24)
        Me.Button11.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.Button11, "画面の高さに合わせます。")
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.AutoSize = True
        Me.Button10.Location = New System.Drawing.Point(6, 15)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(24, 24)
        Me.Button10.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.Button10, "1倍に戻します。")
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.AutoSize = True
        Me.Button4.Location = New System.Drawing.Point(472, 346)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(60, 26)
        Me.Button4.TabIndex = 13
        Me.Button4.Text = "実行"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'tb_Menu
        '
        Me.tb_Menu.Controls.Add(Me.TabPage1)
        Me.tb_Menu.Controls.Add(Me.TabPage2)
        Me.tb_Menu.Controls.Add(Me.TabPage5)
        Me.tb_Menu.Controls.Add(Me.TabPage6)
        Me.tb_Menu.Controls.Add(Me.TabPage7)
        Me.tb_Menu.Controls.Add(Me.TabPage8)
        Me.tb_Menu.Location = New System.Drawing.Point(441, 5)
        Me.tb_Menu.Name = "tb_Menu"
        Me.tb_Menu.SelectedIndex = 0
        Me.tb_Menu.Size = New System.Drawing.Size(561, 403)
        Me.tb_Menu.TabIndex = 10
        Me.tb_Menu.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.cmb_ThumbR)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.txt_ThumbSize)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.btn_SaveConfig)
        Me.TabPage1.Controls.Add(Me.TextBox5)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.chk_OP_info)
        Me.TabPage1.Controls.Add(Me.TextBox4)
        Me.TabPage1.Controls.Add(Me.btn_OP_Setfold)
        Me.TabPage1.Controls.Add(Me.chk_OP_InfBK)
        Me.TabPage1.Controls.Add(Me.cmb_OP_PlayTime)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.cmb_OP_ZoomType)
        Me.TabPage1.Controls.Add(Me.txt_OP_FoldaName)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.TextBox3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(553, 377)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "基本設定"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Blue
        Me.TextBox1.Location = New System.Drawing.Point(29, 314)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(326, 41)
        Me.TextBox1.TabIndex = 28
        Me.TextBox1.Text = "サムネイルのピクセル数と表示行数を設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "表示枚数が多いと読込みに時間" & _
            "がかかるうえ、閲覧領域が狭くなります。"
        '
        'cmb_ThumbR
        '
        Me.cmb_ThumbR.FormattingEnabled = True
        Me.cmb_ThumbR.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cmb_ThumbR.Location = New System.Drawing.Point(353, 287)
        Me.cmb_ThumbR.Name = "cmb_ThumbR"
        Me.cmb_ThumbR.Size = New System.Drawing.Size(51, 21)
        Me.cmb_ThumbR.TabIndex = 27
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(214, 291)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(133, 13)
        Me.Label27.TabIndex = 26
        Me.Label27.Text = "サムネイル表示行数"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(29, 291)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(119, 13)
        Me.Label26.TabIndex = 25
        Me.Label26.Text = "サムネイルサイズ"
        '
        'txt_ThumbSize
        '
        Me.txt_ThumbSize.Location = New System.Drawing.Point(152, 288)
        Me.txt_ThumbSize.Name = "txt_ThumbSize"
        Me.txt_ThumbSize.Size = New System.Drawing.Size(47, 20)
        Me.txt_ThumbSize.TabIndex = 24
        '
        'Button2
        '
        Me.Button2.AutoSize = True
        Me.Button2.Location = New System.Drawing.Point(538, 346)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(59, 26)
        Me.Button2.TabIndex = 15
        Me.Button2.Text = "閉じる"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'btn_SaveConfig
        '
        Me.btn_SaveConfig.AutoSize = True
        Me.btn_SaveConfig.Location = New System.Drawing.Point(473, 346)
        Me.btn_SaveConfig.Name = "btn_SaveConfig"
        Me.btn_SaveConfig.Size = New System.Drawing.Size(59, 26)
        Me.btn_SaveConfig.TabIndex = 14
        Me.btn_SaveConfig.Text = "保存"
        Me.btn_SaveConfig.UseVisualStyleBackColor = True
        '
        'TextBox5
        '
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.Blue
        Me.TextBox5.Location = New System.Drawing.Point(29, 226)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(326, 56)
        Me.TextBox5.TabIndex = 23
        Me.TextBox5.Text = "ピクチャ領域に、ピクチャサイズ等を表示するかを設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "白色の帯背景を表示" & _
            "させることで、情報が見やすくなりますが、ピクチャ領域は狭くなります。"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(28, 43)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(305, 11)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "起動時のピクチャフォルダを設定することができます。"
        '
        'chk_OP_info
        '
        Me.chk_OP_info.AutoSize = True
        Me.chk_OP_info.Location = New System.Drawing.Point(32, 202)
        Me.chk_OP_info.Name = "chk_OP_info"
        Me.chk_OP_info.Size = New System.Drawing.Size(110, 17)
        Me.chk_OP_info.TabIndex = 21
        Me.chk_OP_info.Text = "画像情報表示"
        Me.chk_OP_info.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.Blue
        Me.TextBox4.Location = New System.Drawing.Point(29, 167)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(326, 29)
        Me.TextBox4.TabIndex = 20
        Me.TextBox4.Text = "画像を自動的に切り替えて表示する際の、画像の表示秒数です。"
        '
        'btn_OP_Setfold
        '
        Me.btn_OP_Setfold.AutoSize = True
        Me.btn_OP_Setfold.Location = New System.Drawing.Point(26, 14)
        Me.btn_OP_Setfold.Name = "btn_OP_Setfold"
        Me.btn_OP_Setfold.Size = New System.Drawing.Size(101, 26)
        Me.btn_OP_Setfold.TabIndex = 7
        Me.btn_OP_Setfold.Text = "フォルダ設定"
        Me.btn_OP_Setfold.UseVisualStyleBackColor = True
        '
        'chk_OP_InfBK
        '
        Me.chk_OP_InfBK.AutoSize = True
        Me.chk_OP_InfBK.Location = New System.Drawing.Point(180, 202)
        Me.chk_OP_InfBK.Name = "chk_OP_InfBK"
        Me.chk_OP_InfBK.Size = New System.Drawing.Size(180, 17)
        Me.chk_OP_InfBK.TabIndex = 22
        Me.chk_OP_InfBK.Text = "画像情報表示用白色背景"
        Me.chk_OP_InfBK.UseVisualStyleBackColor = True
        '
        'cmb_OP_PlayTime
        '
        Me.cmb_OP_PlayTime.FormattingEnabled = True
        Me.cmb_OP_PlayTime.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmb_OP_PlayTime.Location = New System.Drawing.Point(192, 140)
        Me.cmb_OP_PlayTime.Name = "cmb_OP_PlayTime"
        Me.cmb_OP_PlayTime.Size = New System.Drawing.Size(49, 21)
        Me.cmb_OP_PlayTime.TabIndex = 17
        Me.cmb_OP_PlayTime.Text = "3"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(26, 143)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(161, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "自動切り替え時間（秒）"
        '
        'cmb_OP_ZoomType
        '
        Me.cmb_OP_ZoomType.FormattingEnabled = True
        Me.cmb_OP_ZoomType.Location = New System.Drawing.Point(182, 68)
        Me.cmb_OP_ZoomType.Name = "cmb_OP_ZoomType"
        Me.cmb_OP_ZoomType.Size = New System.Drawing.Size(173, 21)
        Me.cmb_OP_ZoomType.TabIndex = 13
        '
        'txt_OP_FoldaName
        '
        Me.txt_OP_FoldaName.Location = New System.Drawing.Point(133, 18)
        Me.txt_OP_FoldaName.Name = "txt_OP_FoldaName"
        Me.txt_OP_FoldaName.Size = New System.Drawing.Size(326, 20)
        Me.txt_OP_FoldaName.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(29, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(147, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "画像読み込み時の倍率"
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Blue
        Me.TextBox3.Location = New System.Drawing.Point(29, 95)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(326, 36)
        Me.TextBox3.TabIndex = 19
        Me.TextBox3.Text = "新たに画像を読み込んだ時の倍率設定です。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "倍率を維持したり、1倍に戻し" & _
            "たり、画面いっぱいのサイズにする等の設定が可能です。"
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Controls.Add(Me.Button7)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.list_Work)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(553, 377)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "お気に入り"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.AutoSize = True
        Me.Button7.Location = New System.Drawing.Point(538, 346)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(59, 26)
        Me.Button7.TabIndex = 18
        Me.Button7.Text = "閉じる"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_ListWkLoad)
        Me.GroupBox2.Controls.Add(Me.btn_ListWKSave)
        Me.GroupBox2.Controls.Add(Me.btn_listwkUP)
        Me.GroupBox2.Controls.Add(Me.btn_listWKCL)
        Me.GroupBox2.Controls.Add(Me.btn_listWKDW)
        Me.GroupBox2.Controls.Add(Me.btn_listWKDL)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 281)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(229, 91)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "選択項目の操作"
        '
        'btn_ListWkLoad
        '
        Me.btn_ListWkLoad.AutoSize = True
        Me.btn_ListWkLoad.Location = New System.Drawing.Point(122, 51)
        Me.btn_ListWkLoad.Name = "btn_ListWkLoad"
        Me.btn_ListWkLoad.Size = New System.Drawing.Size(96, 26)
        Me.btn_ListWkLoad.TabIndex = 18
        Me.btn_ListWkLoad.Text = "リスト読込"
        Me.btn_ListWkLoad.UseVisualStyleBackColor = True
        '
        'btn_ListWKSave
        '
        Me.btn_ListWKSave.AutoSize = True
        Me.btn_ListWKSave.Location = New System.Drawing.Point(6, 51)
        Me.btn_ListWKSave.Name = "btn_ListWKSave"
        Me.btn_ListWKSave.Size = New System.Drawing.Size(96, 26)
        Me.btn_ListWKSave.TabIndex = 17
        Me.btn_ListWKSave.Text = "リスト保存"
        Me.btn_ListWKSave.UseVisualStyleBackColor = True
        '
        'btn_listwkUP
        '
        Me.btn_listwkUP.AutoSize = True
        Me.btn_listwkUP.Location = New System.Drawing.Point(6, 19)
        Me.btn_listwkUP.Name = "btn_listwkUP"
        Me.btn_listwkUP.Size = New System.Drawing.Size(45, 26)
        Me.btn_listwkUP.TabIndex = 13
        Me.btn_listwkUP.Text = "▲"
        Me.btn_listwkUP.UseVisualStyleBackColor = True
        '
        'btn_listWKCL
        '
        Me.btn_listWKCL.AutoSize = True
        Me.btn_listWKCL.Location = New System.Drawing.Point(159, 19)
        Me.btn_listWKCL.Name = "btn_listWKCL"
        Me.btn_listWKCL.Size = New System.Drawing.Size(59, 26)
        Me.btn_listWKCL.TabIndex = 16
        Me.btn_listWKCL.Text = "全取消"
        Me.btn_listWKCL.UseVisualStyleBackColor = True
        '
        'btn_listWKDW
        '
        Me.btn_listWKDW.AutoSize = True
        Me.btn_listWKDW.Location = New System.Drawing.Point(57, 19)
        Me.btn_listWKDW.Name = "btn_listWKDW"
        Me.btn_listWKDW.Size = New System.Drawing.Size(45, 26)
        Me.btn_listWKDW.TabIndex = 14
        Me.btn_listWKDW.Text = "▼"
        Me.btn_listWKDW.UseVisualStyleBackColor = True
        '
        'btn_listWKDL
        '
        Me.btn_listWKDL.AutoSize = True
        Me.btn_listWKDL.Location = New System.Drawing.Point(108, 19)
        Me.btn_listWKDL.Name = "btn_listWKDL"
        Me.btn_listWKDL.Size = New System.Drawing.Size(45, 26)
        Me.btn_listWKDL.TabIndex = 15
        Me.btn_listWKDL.Text = "取消"
        Me.btn_listWKDL.UseVisualStyleBackColor = True
        '
        'list_Work
        '
        Me.list_Work.Dock = System.Windows.Forms.DockStyle.Top
        Me.list_Work.FormattingEnabled = True
        Me.list_Work.HorizontalScrollbar = True
        Me.list_Work.Location = New System.Drawing.Point(3, 3)
        Me.list_Work.Name = "list_Work"
        Me.list_Work.Size = New System.Drawing.Size(591, 264)
        Me.list_Work.TabIndex = 9
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TextBox7)
        Me.TabPage5.Controls.Add(Me.Button6)
        Me.TabPage5.Controls.Add(Me.Button3)
        Me.TabPage5.Controls.Add(Me.GroupBox5)
        Me.TabPage5.Controls.Add(Me.TextBox2)
        Me.TabPage5.Controls.Add(Me.lb_SD1)
        Me.TabPage5.Controls.Add(Me.Label4)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(553, 377)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "スライドショー"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.Yellow
        Me.TextBox7.Location = New System.Drawing.Point(20, 216)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(449, 54)
        Me.TextBox7.TabIndex = 20
        Me.TextBox7.Text = "自動切換え中でもマウス操作は可能です。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "：左クリックで次の画像" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "：右ク" & _
            "リックで前の画像"
        '
        'Button6
        '
        Me.Button6.AutoSize = True
        Me.Button6.Location = New System.Drawing.Point(538, 346)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(59, 26)
        Me.Button6.TabIndex = 19
        Me.Button6.Text = "閉じる"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.AutoSize = True
        Me.Button3.Location = New System.Drawing.Point(389, 346)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(143, 26)
        Me.Button3.TabIndex = 18
        Me.Button3.Text = "スライドショー開始"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.cmb_SDtime)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 136)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(525, 57)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "切り替え操作"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(163, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(357, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "秒（０秒で、マウス操作のみの切り替えとなります。）"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "切り替え時間"
        '
        'cmb_SDtime
        '
        Me.cmb_SDtime.FormattingEnabled = True
        Me.cmb_SDtime.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmb_SDtime.Location = New System.Drawing.Point(103, 19)
        Me.cmb_SDtime.Name = "cmb_SDtime"
        Me.cmb_SDtime.Size = New System.Drawing.Size(54, 21)
        Me.cmb_SDtime.TabIndex = 0
        Me.cmb_SDtime.Text = "5"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.Yellow
        Me.TextBox2.Location = New System.Drawing.Point(20, 45)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(449, 54)
        Me.TextBox2.TabIndex = 2
        Me.TextBox2.Text = "スライドショーを中止したい場合" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "画面の下方にマウスのカーソルを移動してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "メニューボタンが表示さ" & _
            "れます。"
        '
        'lb_SD1
        '
        Me.lb_SD1.AutoSize = True
        Me.lb_SD1.ForeColor = System.Drawing.Color.Red
        Me.lb_SD1.Location = New System.Drawing.Point(15, 110)
        Me.lb_SD1.Name = "lb_SD1"
        Me.lb_SD1.Size = New System.Drawing.Size(35, 13)
        Me.lb_SD1.TabIndex = 1
        Me.lb_SD1.Text = "：："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(455, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "お気に入りリストの画像を自動的に切り替えて表示する事がきでます。"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Button5)
        Me.TabPage6.Controls.Add(Me.Button4)
        Me.TabPage6.Controls.Add(Me.GroupBox7)
        Me.TabPage6.Controls.Add(Me.chk_CVsize)
        Me.TabPage6.Controls.Add(Me.chk_CVwith)
        Me.TabPage6.Controls.Add(Me.GroupBox6)
        Me.TabPage6.Controls.Add(Me.TextBox6)
        Me.TabPage6.Controls.Add(Me.Label8)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(553, 377)
        Me.TabPage6.TabIndex = 3
        Me.TabPage6.Text = "画像変換"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.AutoSize = True
        Me.Button5.Location = New System.Drawing.Point(538, 346)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(59, 26)
        Me.Button5.TabIndex = 16
        Me.Button5.Text = "閉じる"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Controls.Add(Me.txt_CVh)
        Me.GroupBox7.Controls.Add(Me.txt_CVw)
        Me.GroupBox7.Controls.Add(Me.chk_CVwh)
        Me.GroupBox7.Controls.Add(Me.Label9)
        Me.GroupBox7.Controls.Add(Me.txt_CVp)
        Me.GroupBox7.Controls.Add(Me.op_CVd)
        Me.GroupBox7.Controls.Add(Me.op_CVp)
        Me.GroupBox7.Enabled = False
        Me.GroupBox7.Location = New System.Drawing.Point(167, 169)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(283, 147)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "サイズ"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(215, 107)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(28, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "dpi"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(215, 85)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(28, 13)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "dpi"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(135, 107)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(21, 13)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "縦"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(135, 85)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(21, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "横"
        '
        'txt_CVh
        '
        Me.txt_CVh.Enabled = False
        Me.txt_CVh.Location = New System.Drawing.Point(157, 104)
        Me.txt_CVh.Name = "txt_CVh"
        Me.txt_CVh.Size = New System.Drawing.Size(55, 20)
        Me.txt_CVh.TabIndex = 9
        Me.txt_CVh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_CVw
        '
        Me.txt_CVw.Enabled = False
        Me.txt_CVw.Location = New System.Drawing.Point(157, 80)
        Me.txt_CVw.Name = "txt_CVw"
        Me.txt_CVw.Size = New System.Drawing.Size(55, 20)
        Me.txt_CVw.TabIndex = 8
        Me.txt_CVw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk_CVwh
        '
        Me.chk_CVwh.AutoSize = True
        Me.chk_CVwh.Checked = True
        Me.chk_CVwh.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_CVwh.Enabled = False
        Me.chk_CVwh.Location = New System.Drawing.Point(6, 106)
        Me.chk_CVwh.Name = "chk_CVwh"
        Me.chk_CVwh.Size = New System.Drawing.Size(110, 17)
        Me.chk_CVwh.TabIndex = 7
        Me.chk_CVwh.Text = "縦横比を維持"
        Me.chk_CVwh.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(215, 31)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(21, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "％"
        '
        'txt_CVp
        '
        Me.txt_CVp.Location = New System.Drawing.Point(157, 28)
        Me.txt_CVp.Name = "txt_CVp"
        Me.txt_CVp.Size = New System.Drawing.Size(55, 20)
        Me.txt_CVp.TabIndex = 3
        Me.txt_CVp.Text = "100"
        Me.txt_CVp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'op_CVd
        '
        Me.op_CVd.AutoSize = True
        Me.op_CVd.Location = New System.Drawing.Point(6, 83)
        Me.op_CVd.Name = "op_CVd"
        Me.op_CVd.Size = New System.Drawing.Size(88, 17)
        Me.op_CVd.TabIndex = 2
        Me.op_CVd.Text = "dpiで指定"
        Me.op_CVd.UseVisualStyleBackColor = True
        '
        'op_CVp
        '
        Me.op_CVp.AutoSize = True
        Me.op_CVp.Checked = True
        Me.op_CVp.Location = New System.Drawing.Point(6, 29)
        Me.op_CVp.Name = "op_CVp"
        Me.op_CVp.Size = New System.Drawing.Size(81, 17)
        Me.op_CVp.TabIndex = 1
        Me.op_CVp.TabStop = True
        Me.op_CVp.Text = "％で指定"
        Me.op_CVp.UseVisualStyleBackColor = True
        '
        'chk_CVsize
        '
        Me.chk_CVsize.AutoSize = True
        Me.chk_CVsize.Location = New System.Drawing.Point(9, 198)
        Me.chk_CVsize.Name = "chk_CVsize"
        Me.chk_CVsize.Size = New System.Drawing.Size(110, 17)
        Me.chk_CVsize.TabIndex = 5
        Me.chk_CVsize.Text = "大きさの変更"
        Me.chk_CVsize.UseVisualStyleBackColor = True
        '
        'chk_CVwith
        '
        Me.chk_CVwith.AutoSize = True
        Me.chk_CVwith.Location = New System.Drawing.Point(9, 125)
        Me.chk_CVwith.Name = "chk_CVwith"
        Me.chk_CVwith.Size = New System.Drawing.Size(152, 17)
        Me.chk_CVwith.TabIndex = 0
        Me.chk_CVwith.Text = "ファイル形式の変更"
        Me.chk_CVwith.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.op_CVtiff)
        Me.GroupBox6.Controls.Add(Me.op_CVgif)
        Me.GroupBox6.Controls.Add(Me.op_CVpng)
        Me.GroupBox6.Controls.Add(Me.op_CVbmp)
        Me.GroupBox6.Controls.Add(Me.op_CVjpg)
        Me.GroupBox6.Enabled = False
        Me.GroupBox6.Location = New System.Drawing.Point(167, 106)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(283, 54)
        Me.GroupBox6.TabIndex = 4
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "拡張子"
        '
        'op_CVtiff
        '
        Me.op_CVtiff.AutoSize = True
        Me.op_CVtiff.Location = New System.Drawing.Point(214, 19)
        Me.op_CVtiff.Name = "op_CVtiff"
        Me.op_CVtiff.Size = New System.Drawing.Size(53, 17)
        Me.op_CVtiff.TabIndex = 4
        Me.op_CVtiff.Text = "tiff"
        Me.op_CVtiff.UseVisualStyleBackColor = True
        '
        'op_CVgif
        '
        Me.op_CVgif.AutoSize = True
        Me.op_CVgif.Location = New System.Drawing.Point(162, 19)
        Me.op_CVgif.Name = "op_CVgif"
        Me.op_CVgif.Size = New System.Drawing.Size(46, 17)
        Me.op_CVgif.TabIndex = 3
        Me.op_CVgif.Text = "gif"
        Me.op_CVgif.UseVisualStyleBackColor = True
        '
        'op_CVpng
        '
        Me.op_CVpng.AutoSize = True
        Me.op_CVpng.Location = New System.Drawing.Point(110, 19)
        Me.op_CVpng.Name = "op_CVpng"
        Me.op_CVpng.Size = New System.Drawing.Size(46, 17)
        Me.op_CVpng.TabIndex = 2
        Me.op_CVpng.Text = "png"
        Me.op_CVpng.UseVisualStyleBackColor = True
        '
        'op_CVbmp
        '
        Me.op_CVbmp.AutoSize = True
        Me.op_CVbmp.Location = New System.Drawing.Point(58, 19)
        Me.op_CVbmp.Name = "op_CVbmp"
        Me.op_CVbmp.Size = New System.Drawing.Size(46, 17)
        Me.op_CVbmp.TabIndex = 1
        Me.op_CVbmp.Text = "bmp"
        Me.op_CVbmp.UseVisualStyleBackColor = True
        '
        'op_CVjpg
        '
        Me.op_CVjpg.AutoSize = True
        Me.op_CVjpg.Checked = True
        Me.op_CVjpg.Location = New System.Drawing.Point(6, 19)
        Me.op_CVjpg.Name = "op_CVjpg"
        Me.op_CVjpg.Size = New System.Drawing.Size(46, 17)
        Me.op_CVjpg.TabIndex = 0
        Me.op_CVjpg.TabStop = True
        Me.op_CVjpg.Text = "jpg"
        Me.op_CVjpg.UseVisualStyleBackColor = True
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.Yellow
        Me.TextBox6.Location = New System.Drawing.Point(9, 45)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(564, 54)
        Me.TextBox6.TabIndex = 3
        Me.TextBox6.Text = "「New」で始まる新しいフォルダが作成されます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "新しいフォルダの中に、リサイズまたは" & _
            "形式を変えたファイルが新たに作成されます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "上書き保存ではありません！！ディスク容量にご注意ください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(567, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "お気に入りリストの画像のサイズを変更したり、ファイル形式を変えることができます。"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Label30)
        Me.TabPage7.Controls.Add(Me.Button8)
        Me.TabPage7.Controls.Add(Me.Button9)
        Me.TabPage7.Controls.Add(Me.btn_PRN_CL)
        Me.TabPage7.Controls.Add(Me.Label25)
        Me.TabPage7.Controls.Add(Me.Label24)
        Me.TabPage7.Controls.Add(Me.GroupBox11)
        Me.TabPage7.Controls.Add(Me.GroupBox9)
        Me.TabPage7.Controls.Add(Me.GroupBox8)
        Me.TabPage7.Controls.Add(Me.cmb_Psize)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(553, 377)
        Me.TabPage7.TabIndex = 4
        Me.TabPage7.Text = "印刷"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Red
        Me.Label30.Location = New System.Drawing.Point(128, 353)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(210, 13)
        Me.Label30.TabIndex = 23
        Me.Label30.Text = "（印刷プレビューは1枚目のみ）"
        '
        'Button8
        '
        Me.Button8.AutoSize = True
        Me.Button8.Location = New System.Drawing.Point(344, 346)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(87, 26)
        Me.Button8.TabIndex = 13
        Me.Button8.Text = "プレビュー"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.AutoSize = True
        Me.Button9.Location = New System.Drawing.Point(437, 346)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(87, 26)
        Me.Button9.TabIndex = 16
        Me.Button9.Text = "印刷"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'btn_PRN_CL
        '
        Me.btn_PRN_CL.AutoSize = True
        Me.btn_PRN_CL.Location = New System.Drawing.Point(538, 346)
        Me.btn_PRN_CL.Name = "btn_PRN_CL"
        Me.btn_PRN_CL.Size = New System.Drawing.Size(59, 26)
        Me.btn_PRN_CL.TabIndex = 22
        Me.btn_PRN_CL.Text = "閉じる"
        Me.btn_PRN_CL.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(35, 50)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(63, 13)
        Me.Label25.TabIndex = 21
        Me.Label25.Text = "用紙選択"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(12, 17)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(399, 13)
        Me.Label24.TabIndex = 20
        Me.Label24.Text = "お気に入りリストの画像をまとめて印刷することができます。"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.chk_PRN_center)
        Me.GroupBox11.Controls.Add(Me.lb_PRN_pn)
        Me.GroupBox11.Controls.Add(Me.gp_PRN_BUN)
        Me.GroupBox11.Controls.Add(Me.op_PRN_T2)
        Me.GroupBox11.Controls.Add(Me.gp_PRN_size)
        Me.GroupBox11.Controls.Add(Me.op_PRN_T1)
        Me.GroupBox11.Location = New System.Drawing.Point(9, 128)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(515, 212)
        Me.GroupBox11.TabIndex = 19
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "印刷タイプ"
        '
        'chk_PRN_center
        '
        Me.chk_PRN_center.AutoSize = True
        Me.chk_PRN_center.Checked = True
        Me.chk_PRN_center.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_PRN_center.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_PRN_center.ForeColor = System.Drawing.Color.Black
        Me.chk_PRN_center.Location = New System.Drawing.Point(129, 156)
        Me.chk_PRN_center.Name = "chk_PRN_center"
        Me.chk_PRN_center.Size = New System.Drawing.Size(251, 17)
        Me.chk_PRN_center.TabIndex = 10
        Me.chk_PRN_center.Text = "画像を領域の中央に配置して印刷"
        Me.chk_PRN_center.UseVisualStyleBackColor = True
        '
        'lb_PRN_pn
        '
        Me.lb_PRN_pn.AutoSize = True
        Me.lb_PRN_pn.ForeColor = System.Drawing.Color.Red
        Me.lb_PRN_pn.Location = New System.Drawing.Point(16, 187)
        Me.lb_PRN_pn.Name = "lb_PRN_pn"
        Me.lb_PRN_pn.Size = New System.Drawing.Size(126, 13)
        Me.lb_PRN_pn.TabIndex = 20
        Me.lb_PRN_pn.Text = "印刷画像枚数：0件"
        '
        'gp_PRN_BUN
        '
        Me.gp_PRN_BUN.Controls.Add(Me.Label23)
        Me.gp_PRN_BUN.Controls.Add(Me.txt_PRN_spy)
        Me.gp_PRN_BUN.Controls.Add(Me.Label22)
        Me.gp_PRN_BUN.Controls.Add(Me.txt_PRN_spx)
        Me.gp_PRN_BUN.Controls.Add(Me.Label21)
        Me.gp_PRN_BUN.Controls.Add(Me.Label20)
        Me.gp_PRN_BUN.Controls.Add(Me.Label19)
        Me.gp_PRN_BUN.Controls.Add(Me.Label18)
        Me.gp_PRN_BUN.Controls.Add(Me.cmb_PRN_T)
        Me.gp_PRN_BUN.Controls.Add(Me.cmb_PRN_Y)
        Me.gp_PRN_BUN.Enabled = False
        Me.gp_PRN_BUN.Location = New System.Drawing.Point(237, 49)
        Me.gp_PRN_BUN.Name = "gp_PRN_BUN"
        Me.gp_PRN_BUN.Size = New System.Drawing.Size(272, 102)
        Me.gp_PRN_BUN.TabIndex = 19
        Me.gp_PRN_BUN.TabStop = False
        Me.gp_PRN_BUN.Text = "アルバム印刷：表示数"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(142, 50)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(49, 13)
        Me.Label23.TabIndex = 9
        Me.Label23.Text = "縦間隔"
        '
        'txt_PRN_spy
        '
        Me.txt_PRN_spy.Location = New System.Drawing.Point(197, 47)
        Me.txt_PRN_spy.Name = "txt_PRN_spy"
        Me.txt_PRN_spy.Size = New System.Drawing.Size(47, 20)
        Me.txt_PRN_spy.TabIndex = 8
        Me.txt_PRN_spy.Text = "10"
        Me.txt_PRN_spy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 50)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(49, 13)
        Me.Label22.TabIndex = 7
        Me.Label22.Text = "横間隔"
        '
        'txt_PRN_spx
        '
        Me.txt_PRN_spx.Location = New System.Drawing.Point(61, 47)
        Me.txt_PRN_spx.Name = "txt_PRN_spx"
        Me.txt_PRN_spx.Size = New System.Drawing.Size(47, 20)
        Me.txt_PRN_spx.TabIndex = 6
        Me.txt_PRN_spx.Text = "10"
        Me.txt_PRN_spx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(143, 78)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(105, 13)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "印刷枚数：＊枚"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(7, 78)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(112, 13)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "表示数/１P：1枚"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(142, 23)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(49, 13)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "縦枚数"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(49, 13)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "横枚数"
        '
        'cmb_PRN_T
        '
        Me.cmb_PRN_T.FormattingEnabled = True
        Me.cmb_PRN_T.Location = New System.Drawing.Point(198, 20)
        Me.cmb_PRN_T.Name = "cmb_PRN_T"
        Me.cmb_PRN_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmb_PRN_T.Size = New System.Drawing.Size(50, 21)
        Me.cmb_PRN_T.TabIndex = 1
        Me.cmb_PRN_T.Text = "1"
        '
        'cmb_PRN_Y
        '
        Me.cmb_PRN_Y.FormattingEnabled = True
        Me.cmb_PRN_Y.Location = New System.Drawing.Point(61, 20)
        Me.cmb_PRN_Y.Name = "cmb_PRN_Y"
        Me.cmb_PRN_Y.Size = New System.Drawing.Size(50, 21)
        Me.cmb_PRN_Y.TabIndex = 0
        Me.cmb_PRN_Y.Text = "1"
        '
        'op_PRN_T2
        '
        Me.op_PRN_T2.AutoSize = True
        Me.op_PRN_T2.Location = New System.Drawing.Point(253, 21)
        Me.op_PRN_T2.Name = "op_PRN_T2"
        Me.op_PRN_T2.Size = New System.Drawing.Size(81, 17)
        Me.op_PRN_T2.TabIndex = 1
        Me.op_PRN_T2.TabStop = True
        Me.op_PRN_T2.Text = "アルバム"
        Me.op_PRN_T2.UseVisualStyleBackColor = True
        '
        'gp_PRN_size
        '
        Me.gp_PRN_size.Controls.Add(Me.op_PRN_S3)
        Me.gp_PRN_size.Controls.Add(Me.op_PRN_S2)
        Me.gp_PRN_size.Controls.Add(Me.op_PRN_S1)
        Me.gp_PRN_size.Location = New System.Drawing.Point(11, 49)
        Me.gp_PRN_size.Name = "gp_PRN_size"
        Me.gp_PRN_size.Size = New System.Drawing.Size(220, 101)
        Me.gp_PRN_size.TabIndex = 18
        Me.gp_PRN_size.TabStop = False
        Me.gp_PRN_size.Text = "通常印刷：大きさ"
        '
        'op_PRN_S3
        '
        Me.op_PRN_S3.AutoSize = True
        Me.op_PRN_S3.Location = New System.Drawing.Point(6, 74)
        Me.op_PRN_S3.Name = "op_PRN_S3"
        Me.op_PRN_S3.Size = New System.Drawing.Size(221, 17)
        Me.op_PRN_S3.TabIndex = 2
        Me.op_PRN_S3.Text = "用紙大（縦横比を維持しない）"
        Me.op_PRN_S3.UseVisualStyleBackColor = True
        '
        'op_PRN_S2
        '
        Me.op_PRN_S2.AutoSize = True
        Me.op_PRN_S2.Checked = True
        Me.op_PRN_S2.Location = New System.Drawing.Point(6, 48)
        Me.op_PRN_S2.Name = "op_PRN_S2"
        Me.op_PRN_S2.Size = New System.Drawing.Size(207, 17)
        Me.op_PRN_S2.TabIndex = 1
        Me.op_PRN_S2.TabStop = True
        Me.op_PRN_S2.Text = "用紙大（縦横比を維持する）"
        Me.op_PRN_S2.UseVisualStyleBackColor = True
        '
        'op_PRN_S1
        '
        Me.op_PRN_S1.AutoSize = True
        Me.op_PRN_S1.Location = New System.Drawing.Point(6, 21)
        Me.op_PRN_S1.Name = "op_PRN_S1"
        Me.op_PRN_S1.Size = New System.Drawing.Size(67, 17)
        Me.op_PRN_S1.TabIndex = 0
        Me.op_PRN_S1.Text = "原寸大"
        Me.op_PRN_S1.UseVisualStyleBackColor = True
        '
        'op_PRN_T1
        '
        Me.op_PRN_T1.AutoSize = True
        Me.op_PRN_T1.Checked = True
        Me.op_PRN_T1.Location = New System.Drawing.Point(23, 21)
        Me.op_PRN_T1.Name = "op_PRN_T1"
        Me.op_PRN_T1.Size = New System.Drawing.Size(53, 17)
        Me.op_PRN_T1.TabIndex = 0
        Me.op_PRN_T1.TabStop = True
        Me.op_PRN_T1.Text = "通常"
        Me.op_PRN_T1.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.op_PRN_Pyoko)
        Me.GroupBox9.Controls.Add(Me.op_PRN_Ptate)
        Me.GroupBox9.Location = New System.Drawing.Point(98, 74)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(163, 49)
        Me.GroupBox9.TabIndex = 17
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "用紙の向き"
        '
        'op_PRN_Pyoko
        '
        Me.op_PRN_Pyoko.AutoSize = True
        Me.op_PRN_Pyoko.Location = New System.Drawing.Point(96, 19)
        Me.op_PRN_Pyoko.Name = "op_PRN_Pyoko"
        Me.op_PRN_Pyoko.Size = New System.Drawing.Size(39, 17)
        Me.op_PRN_Pyoko.TabIndex = 1
        Me.op_PRN_Pyoko.Text = "横"
        Me.op_PRN_Pyoko.UseVisualStyleBackColor = True
        '
        'op_PRN_Ptate
        '
        Me.op_PRN_Ptate.AutoSize = True
        Me.op_PRN_Ptate.Checked = True
        Me.op_PRN_Ptate.Location = New System.Drawing.Point(17, 19)
        Me.op_PRN_Ptate.Name = "op_PRN_Ptate"
        Me.op_PRN_Ptate.Size = New System.Drawing.Size(39, 17)
        Me.op_PRN_Ptate.TabIndex = 0
        Me.op_PRN_Ptate.TabStop = True
        Me.op_PRN_Ptate.Text = "縦"
        Me.op_PRN_Ptate.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.TextBox8)
        Me.GroupBox8.Controls.Add(Me.Label17)
        Me.GroupBox8.Controls.Add(Me.txt_PRN_MB)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.txt_PRN_MR)
        Me.GroupBox8.Controls.Add(Me.Label15)
        Me.GroupBox8.Controls.Add(Me.txt_PRN_MT)
        Me.GroupBox8.Controls.Add(Me.Label14)
        Me.GroupBox8.Controls.Add(Me.txt_PRN_ML)
        Me.GroupBox8.Location = New System.Drawing.Point(267, 36)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(257, 86)
        Me.GroupBox8.TabIndex = 15
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "余白設定"
        '
        'TextBox8
        '
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox8.ForeColor = System.Drawing.Color.Blue
        Me.TextBox8.Location = New System.Drawing.Point(18, 57)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(233, 24)
        Me.TextBox8.TabIndex = 21
        Me.TextBox8.Text = "余白設定は、「基本設定」タブの「保存」ボタンで保存が可能です。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ""
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(202, 19)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(21, 13)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "下"
        '
        'txt_PRN_MB
        '
        Me.txt_PRN_MB.Location = New System.Drawing.Point(176, 35)
        Me.txt_PRN_MB.Name = "txt_PRN_MB"
        Me.txt_PRN_MB.Size = New System.Drawing.Size(47, 20)
        Me.txt_PRN_MB.TabIndex = 6
        Me.txt_PRN_MB.Text = "0"
        Me.txt_PRN_MB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(149, 19)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(21, 13)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "右"
        '
        'txt_PRN_MR
        '
        Me.txt_PRN_MR.Location = New System.Drawing.Point(123, 35)
        Me.txt_PRN_MR.Name = "txt_PRN_MR"
        Me.txt_PRN_MR.Size = New System.Drawing.Size(47, 20)
        Me.txt_PRN_MR.TabIndex = 4
        Me.txt_PRN_MR.Text = "0"
        Me.txt_PRN_MR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(96, 19)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(21, 13)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "上"
        '
        'txt_PRN_MT
        '
        Me.txt_PRN_MT.Location = New System.Drawing.Point(70, 35)
        Me.txt_PRN_MT.Name = "txt_PRN_MT"
        Me.txt_PRN_MT.Size = New System.Drawing.Size(47, 20)
        Me.txt_PRN_MT.TabIndex = 2
        Me.txt_PRN_MT.Text = "0"
        Me.txt_PRN_MT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(43, 19)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(21, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "左"
        '
        'txt_PRN_ML
        '
        Me.txt_PRN_ML.Location = New System.Drawing.Point(17, 35)
        Me.txt_PRN_ML.Name = "txt_PRN_ML"
        Me.txt_PRN_ML.Size = New System.Drawing.Size(47, 20)
        Me.txt_PRN_ML.TabIndex = 0
        Me.txt_PRN_ML.Text = "0"
        Me.txt_PRN_ML.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmb_Psize
        '
        Me.cmb_Psize.FormattingEnabled = True
        Me.cmb_Psize.Location = New System.Drawing.Point(98, 47)
        Me.cmb_Psize.Name = "cmb_Psize"
        Me.cmb_Psize.Size = New System.Drawing.Size(160, 21)
        Me.cmb_Psize.TabIndex = 14
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Button25)
        Me.TabPage8.Controls.Add(Me.Button1)
        Me.TabPage8.Controls.Add(Me.list_Err)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(553, 377)
        Me.TabPage8.TabIndex = 5
        Me.TabPage8.Text = "エラーログ"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.AutoSize = True
        Me.Button25.Location = New System.Drawing.Point(473, 346)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(59, 26)
        Me.Button25.TabIndex = 24
        Me.Button25.Text = "クリア"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.Location = New System.Drawing.Point(538, 346)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(59, 26)
        Me.Button1.TabIndex = 23
        Me.Button1.Text = "閉じる"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'list_Err
        '
        Me.list_Err.BackColor = System.Drawing.Color.Black
        Me.list_Err.Dock = System.Windows.Forms.DockStyle.Top
        Me.list_Err.ForeColor = System.Drawing.Color.Yellow
        Me.list_Err.FormattingEnabled = True
        Me.list_Err.HorizontalScrollbar = True
        Me.list_Err.Location = New System.Drawing.Point(3, 3)
        Me.list_Err.Name = "list_Err"
        Me.list_Err.Size = New System.Drawing.Size(547, 82)
        Me.list_Err.TabIndex = 12
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'btn_Back
        '
        Me.btn_Back.AutoSize = True
        Me.btn_Back.Location = New System.Drawing.Point(3, 7)
        Me.btn_Back.Name = "btn_Back"
        Me.btn_Back.Size = New System.Drawing.Size(24, 24)
        Me.btn_Back.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.btn_Back, "一つ前の一覧に戻します")
        Me.btn_Back.UseVisualStyleBackColor = True
        '
        'btn_Next
        '
        Me.btn_Next.AutoSize = True
        Me.btn_Next.Location = New System.Drawing.Point(33, 7)
        Me.btn_Next.Name = "btn_Next"
        Me.btn_Next.Size = New System.Drawing.Size(24, 24)
        Me.btn_Next.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.btn_Next, "次の一覧を表示します")
        Me.btn_Next.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.pnl_Thumb)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pic_thumb)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pnl_Menu)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Splc)
        Me.SplitContainer1.Size = New System.Drawing.Size(435, 306)
        Me.SplitContainer1.SplitterDistance = 102
        Me.SplitContainer1.TabIndex = 12
        '
        'pnl_Thumb
        '
        Me.pnl_Thumb.BackColor = System.Drawing.Color.Transparent
        Me.pnl_Thumb.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_Thumb.Controls.Add(Me.btn_Next)
        Me.pnl_Thumb.Controls.Add(Me.btn_Back)
        Me.pnl_Thumb.Location = New System.Drawing.Point(412, 60)
        Me.pnl_Thumb.Name = "pnl_Thumb"
        Me.pnl_Thumb.Size = New System.Drawing.Size(67, 41)
        Me.pnl_Thumb.TabIndex = 13
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(991, 550)
        Me.Controls.Add(Me.Pic_SlideShow)
        Me.Controls.Add(Me.tb_Menu)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Pic_Cnv)
        Me.Controls.Add(Me.List_Sukin)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "Main"
        Me.Text = "風来ビューワ"
        CType(Me.Pic_Back, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_SlideShow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Zoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Splc.Panel1.ResumeLayout(False)
        Me.Splc.Panel1.PerformLayout()
        Me.Splc.Panel2.ResumeLayout(False)
        Me.Splc.Panel2.PerformLayout()
        Me.Splc.ResumeLayout(False)
        Me.tb_List.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.pic_thumb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Cnv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_Menu.ResumeLayout(False)
        Me.pnl_Menu.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.track_Prev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.track_Baihen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.tb_Menu.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.gp_PRN_BUN.ResumeLayout(False)
        Me.gp_PRN_BUN.PerformLayout()
        Me.gp_PRN_size.ResumeLayout(False)
        Me.gp_PRN_size.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.pnl_Thumb.ResumeLayout(False)
        Me.pnl_Thumb.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
