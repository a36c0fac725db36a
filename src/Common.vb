''' <summary>
''' The variables that the form and the modules share.
''' </summary>
Module Common
    '画像
    Public Img As Image
    Public ImgTN As Image
    'フォルダ（crntDir は App.exe のあるフォルダ）
    Public crntDir As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location)
    Public FldPath As String
    '読込み時倍率
    Public ZoomType As String
    ' Thumbnail cell size (thumbY follows thumbX), rows and columns.
    Public thumbX, thumbY, thumbR, thumbC As Integer
    'スライドショーの画像index と不透明度
    Public play_NO As Integer
    Public matrix_N As Single = 1
    'スナップショットの枠
    Public SnapX As Integer = 400
    Public SnapY As Integer = 300
    ' Zoom step of the wheel: track_Baihen's start value 5 times 0.02.
    Public value_Baihen As Single = 0.1
    '文字
    Public MyFont1 As New Font("ＭＳ ゴシック", 10)
    Public MyFont2 As New Font("ＭＳ ゴシック", 18, FontStyle.Bold)
    Public MyBrush1 As Brush = Brushes.Black
    '縮小画像
    Public MyPreWidth, MyPreHeight As Single
    Public flag_Snap, flag_PicINV As Boolean
    Public cnt_INV As Integer
End Module
