''' <summary>
''' Converts every file in the main form's work list into a resized copy written to a new folder,
''' and draws the current image onto a picture box at the same size. Save_Convert drives the loop:
''' for each file it loads the image into Img, has ImgScaleXY compute the target size from the
''' form's size options, and draws through DrawPic_ChangeScale onto a new bitmap that is then saved.
''' Img, ImgX and ImgY are shared state, so the size must be computed after Img is loaded and before
''' any draw. Errors go to the form's error list instead of stopping the run.
''' </summary>
Module ImgConvert
Public Class PicCNV
    Private mImgX As Integer
    Private mImgY As Integer
    ''' <summary>
    ''' Declared WithEvents, so assigning the Picture property moves the Paint handler to the newly
    ''' assigned box.
    ''' </summary>
    Private WithEvents PicConvert As PictureBox
    Public Property Picture() As PictureBox
        Get
            Return PicConvert
        End Get
        Set(ByVal value As PictureBox)
            PicConvert = value
        End Set
    End Property
    Public Property ImgX() As Integer
        Get
            Return mImgX
        End Get
        Set(ByVal value As Integer)
            mImgX = value
        End Set
    End Property
    Public Property ImgY() As Integer
        Get
            Return mImgY
        End Get
        Set(ByVal value As Integer)
            mImgY = value
        End Set
    End Property

    ''' <summary>
    ''' Both the on-screen Paint handler and the offscreen save call this, so the picture box and
    ''' the saved file show Img at the same ImgX by ImgY size, anchored at the top-left corner.
    ''' </summary>
    Private Sub DrawPic_ChangeScale(ByVal g As Graphics)
        g.DrawImage(Img, 0, 0, ImgX, ImgY)
    End Sub
    Private Sub PicConvert_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PicConvert.Paint
        DrawPic_ChangeScale(e.Graphics)
    End Sub

    Sub Save_Convert(ByVal folder As String)
        ' An exception on a file is logged and the remaining files are still converted. The
        ' completion message below is shown either way and points to the log.
        Try
            Dim crntTime As DateTime
            Dim saveDir As String
            crntTime = DateTime.Now
            ' TimeOfDay prints as hh:mm:ss.fffffff, so stripping the separators turns
            ' 14:05:09.1234567 into 1405091234567, giving a folder such as New1405091234567 that
            ' differs from run to run.
            saveDir = (crntTime.TimeOfDay).ToString
            saveDir = saveDir.Replace("/", "")
            saveDir = saveDir.Replace(":", "")
            saveDir = saveDir.Replace(".", "")
            saveDir = folder & "/New" & saveDir
            IO.Directory.CreateDirectory(saveDir)

            For Each file As String In My.Forms.Main.list_Work.Items
                Try
                    Dim prev As Image = Img
                    Img = Image.FromFile(file)
                    ' The previous source is released once the next one is loaded.
                    If prev IsNot Nothing Then prev.Dispose()
                    Picture = My.Forms.Main.Pic_Cnv
                    ImgScaleXY()
                    ' A width or height of zero or less makes this constructor throw. That file is
                    ' then logged and skipped, and the loop moves on.
                    Dim saveBMP As New Bitmap(ImgX, ImgY)
                    Dim g As Graphics = Graphics.FromImage(saveBMP)
                    DrawPic_ChangeScale(g)
                    g.Dispose()
                    ' When unchecked, the source file name and extension are kept. When checked,
                    ' the extension comes from the first checked format option, and if none is
                    ' checked nothing is written for this file.
                    If My.Forms.Main.chk_CVwith.Checked = False Then
                        saveBMP.Save(saveDir & "/" & IO.Path.GetFileName(file))
                    Else
                        If My.Forms.Main.op_CVjpg.Checked = True Then
                            saveBMP.Save(saveDir & "/" & IO.Path.GetFileNameWithoutExtension(file) & ".jpg", Imaging.ImageFormat.Jpeg)
                        ElseIf My.Forms.Main.op_CVbmp.Checked = True Then
                            saveBMP.Save(saveDir & "/" & IO.Path.GetFileNameWithoutExtension(file) & ".bmp", Imaging.ImageFormat.Bmp)
                        ElseIf My.Forms.Main.op_CVpng.Checked = True Then
                            saveBMP.Save(saveDir & "/" & IO.Path.GetFileNameWithoutExtension(file) & ".png", Imaging.ImageFormat.Png)
                        ElseIf My.Forms.Main.op_CVgif.Checked = True Then
                            saveBMP.Save(saveDir & "/" & IO.Path.GetFileNameWithoutExtension(file) & ".gif", Imaging.ImageFormat.Gif)
                        ElseIf My.Forms.Main.op_CVtiff.Checked = True Then
                            saveBMP.Save(saveDir & "/" & IO.Path.GetFileNameWithoutExtension(file) & ".tiff", Imaging.ImageFormat.Tiff)
                        End If
                    End If
                    saveBMP.Dispose()
                Catch ex As Exception
                    My.Forms.Main.list_Err.Items.Add("処理：画像変換" & ex.ToString)
                End Try
            Next
        Catch ex As Exception
            My.Forms.Main.list_Err.Items.Add("処理：画像変換" & ex.ToString)
        End Try
        MessageBox.Show("処理が完了しました。ログボックスを開きエラーがないか確認してください。")
    End Sub

    ''' <summary>
    ''' Sets ImgX and ImgY from the current Img and the form's size options. With size control on
    ''' but neither mode checked, they keep their previous values. Text that does not parse throws
    ''' to the per-file catch in Save_Convert.
    ''' </summary>
    Private Sub ImgScaleXY()

        If My.Forms.Main.chk_CVsize.Checked = True Then
            'サイズ制御有効
            If My.Forms.Main.op_CVp.Checked = True Then
                ' Percent mode scales both sides: 800 by 600 at 50 gives 400 by 300, and Int drops
                ' any fraction.
                ImgX = Int(Img.Width * (Single.Parse(My.Forms.Main.txt_CVp.Text) / 100))
                ImgY = Int(Img.Height * (Single.Parse(My.Forms.Main.txt_CVp.Text) / 100))
            ElseIf My.Forms.Main.op_CVd.Checked = True Then
                If My.Forms.Main.chk_CVwh.Checked = True Then
                    ImgX = Int(My.Forms.Main.txt_CVw.Text)
                    Dim t As Single
                    ' Fixed width with kept aspect: 800 by 600 with width 400 gives 600 * (400 /
                    ' 800) = 300.
                    t = Img.Height * (CDbl(ImgX) / Img.Width)
                    ImgY = Int(t)
                Else
                    ImgX = Int(My.Forms.Main.txt_CVw.Text)
                    ' Without the aspect option, width and height are used as typed, so the image
                    ' may be stretched.
                    ImgY = Int(My.Forms.Main.txt_CVh.Text)
                End If
            End If
        Else
            ImgX = Img.Width
            ImgY = Img.Height
        End If
    End Sub

End Class
End Module
