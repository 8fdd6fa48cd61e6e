' Configures and shows two borderless overlay windows: one renders the subtitle text as a filled,
' optionally outlined glyph path, the other shows an image file at its own size or scaled. Font,
' fill color, outline color and outline width are chosen on this form, and sample() together with
' the PictureBox1 Paint handler previews them on a single "A". ShowJimaku sizes the text overlay
' to the measured text, paints into a bitmap used as its background, and hides everything else
' through the transparency key set by ChangeBackColor. Closing the form only hides it, so both
' overlays and all settings persist.
Imports System.Drawing.Drawing2D

Partial Public Class jimaku
    Inherits System.Windows.Forms.Form

    Dim MForm As FormMain

    ''' <summary>
    ''' Text overlay, created once with this form passed in and reused by every ShowJimaku and
    ''' NotShowJimaku call.
    ''' </summary>
    Dim f_NoVisFm As New NoVisFm(Me)
    ''' <summary>
    ''' Image overlay, likewise created once and reused by ShowImg and notshowimg.
    ''' </summary>
    Dim f_NoVisFmimg As New NoVisFmImg(Me)
    Public sample_text As String
    ''' <summary>
    ''' Read by sample, the Paint handler and ShowJimaku with no null check; ShowJimaku and sample
    ''' fail until a font is set here.
    ''' </summary>
    Public FontSet As Font
    ''' <summary>
    ''' While this stays 0, edits to the outline width do not redraw the preview.
    ''' </summary>
    Public FirstWake As Integer = 0
    ''' <summary>
    ''' Width and height last computed by ShowImg for the image overlay.
    ''' </summary>
    Public imgRsizeW As Integer
    Public imgRsizeH As Integer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Cancelling the close and hiding instead keeps this instance, its overlays and its settings
    ''' alive for the next time it is shown.
    ''' </summary>
    Private Sub jimaku_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        e.Cancel = True
        Visible = False
    End Sub

    Private Sub Button_hyouji_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_hyouji.Click
        ShowJimaku()
    End Sub
    Private Sub Button_hihyouji_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_hihyouji.Click
        NotShowJimaku()
    End Sub

    Public Sub NotShowJimaku()
        f_NoVisFm.Visible = False
    End Sub

    Public Sub ShowJimaku()
        ' With no text the overlay is left exactly as it was.
        If textbox_jimaku.Text = "" Then Exit Sub
        Try
            f_NoVisFm.Visible = True
            ' An empty outline width would fail the Integer conversion for the pen below, so it is
            ' defaulted to 2.
            If TextBox_fuchi.Text = "" Then TextBox_fuchi.Text = "2"

            ' The position text is converted implicitly to Integer; a non-numeric value throws and
            ' lands in the Catch below.
            f_NoVisFm.Location = New Point(TextBox_left.Text, TextBox_Top.Text)

            ' Must run before painting so the overlay's back color equals its transparency key and
            ' the area around the glyphs disappears.
            ChangeBackColor()                   ' 透過する場合

            f_NoVisFm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            ' The previous bitmap is disposed before being replaced so repeated shows do not pile
            ' up bitmaps.
            If f_NoVisFm.BackgroundImage IsNot Nothing Then f_NoVisFm.BackgroundImage.Dispose()
            f_NoVisFm.BackgroundImage = Nothing
            f_NoVisFm.Refresh()

            ' This Graphics is used only for MeasureString; it is disposed inside the With block
            ' and replaced by one drawing on the bitmap.
            Dim g As Graphics = f_NoVisFm.CreateGraphics()
            Dim path As New System.Drawing.Drawing2D.GraphicsPath()
            Dim pen As Pen = New Pen(ColorBox_fuchi.BackColor, CType(TextBox_fuchi.Text, Integer))
            Dim brush As Brush = New SolidBrush(ColorBox_mojiiro.BackColor)
            Dim sf As StringFormat = New StringFormat()
            ' The layout width of 2000 makes longer text wrap at 2000 pixels, and the overlay is
            ' sized to the wrapped result.
            Dim sfs As SizeF = g.MeasureString(textbox_jimaku.Text, FontSet, 2000, sf)

            f_NoVisFm.Size = New System.Drawing.Size(CInt(sfs.Width), CInt(sfs.Height))
            Dim bmp_From As New Bitmap(CInt(sfs.Width), CInt(sfs.Height))
            f_NoVisFm.BackgroundImage = bmp_From
            ' Pixels left undrawn show the form's back color, which the transparency key removes
            ' on screen.
            bmp_From.MakeTransparent(f_NoVisFm.BackColor)

            With f_NoVisFm
                g.Dispose()
                g = Graphics.FromImage(.BackgroundImage)
                .Font = New Font(FontSet.Name, FontSet.Size)
                ' FontSet.Size is used directly as the path's em size, matching the "px" shown on
                ' the label after a font is picked.
                path.AddString(textbox_jimaku.Text, FontSet.FontFamily, CInt(FontSet.Style), FontSet.Size, New Point(0, 0), StringFormat.GenericDefault)

                ' Fill comes first and the outline is drawn on top, so the outline covers the
                ' glyph edges; the Paint preview uses the opposite order.
                g.FillPath(brush, path)

                ' A width of "0" skips the outline entirely.
                If Not TextBox_fuchi.Text = "0" Then g.DrawPath(pen, path)

                ' Reassigning the property makes the form repaint with the bitmap that was just
                ' drawn.
                .BackgroundImage = .BackgroundImage

            End With
            pen.Dispose()
            brush.Dispose()
            path.Dispose()
            g.Dispose()

        Catch ex As Exception
            ' Any failure, such as bad numeric text or no font, is reported here, and the overlay
            ' may already be visible and partly updated.
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub ChangeBackColor()
        Dim col As Color = ColorBox_fuchi.BackColor

        Dim C1, C2, C3 As Integer

        ' Each channel of the outline color is moved one step up, or one down when already 255, so
        ' the key never matches the outline; e.g. outline (255,0,128) gives key (254,1,129).
        C1 = col.R + 1
        C2 = col.G + 1
        C3 = col.B + 1

        If C1 > 255 Then C1 = C1 - 2
        If C2 > 255 Then C2 = C2 - 2
        If C3 > 255 Then C3 = C3 - 2

        f_NoVisFm.BackColor = Color.FromArgb(C1, C2, C3)
        f_NoVisFm.TransparencyKey = Color.FromArgb(C1, C2, C3)

    End Sub

    Private Sub Button_font_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_font.Click
        ' The dialog opens on the current font, and choosing OK replaces it and refreshes the
        ' preview.
        Dim dlg = New FontDialog()
        dlg.Font = FontSet

        dlg.ShowEffects = False
        dlg.ScriptsOnly = True

        ' OKボタンがクリックされたとき、結果に応じた処理をする ------------------------
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FontSet = dlg.Font
            ' The size is rounded to a whole number for display only; FontSet keeps the exact
            ' size.
            Label_font.Text = FontSet.Name + " " + CInt(FontSet.Size).ToString + "px"
            sample()
        End If
        ' リソースを解放する ----------------------------------------------------------
        dlg.Dispose()
    End Sub

    Private Sub ColorBox_mojiiro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorBox_mojiiro.Click
        ColorDir(1)
        sample()
    End Sub

    Private Sub ColorBox_fuchi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorBox_fuchi.Click
        ColorDir(2)
        sample()
    End Sub

    Private Sub ComboBox_fuchi_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        sample()
    End Sub

    ''' <summary>
    ''' setc 1 updates the fill color and 2 the outline color; any other value leaves both unchanged
    ''' even after OK, and the dialog always opens on the fill color.
    ''' </summary>
    Public Sub ColorDir(ByVal setc As Integer)
        ' ダイアログボックスのインスタンスを生成する -----------------------------------
        Dim dlg = New ColorDialog()
        '初期選択状態にしておく色
        dlg.Color = ColorBox_mojiiro.BackColor
        'ダイアログが開いたときのカスタムカラーを設定しておく
        dlg.FullOpen = True
        'ユーザー独自でのカラーの作成を可能にする
        dlg.AnyColor = True

        ' OKボタンがクリックされたときを調べる ----------------------------------------
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Select Case setc
                Case 1
                    ColorBox_mojiiro.BackColor = dlg.Color
                Case 2
                    ColorBox_fuchi.BackColor = dlg.Color
            End Select
        End If
        ' リソースを解放する ----------------------------------------------------------
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Draws a sample "A" with the current font, fill, outline color and width into a new bitmap
    ''' the size of PictureBox1.
    ''' </summary>
    Public Sub sample()
        Dim g As Graphics = PictureBox1.CreateGraphics()
        Dim path As New System.Drawing.Drawing2D.GraphicsPath()
        ' Not inside a Try, so a non-numeric outline width or an unset font throws to the caller.
        Dim pen As Pen = New Pen(ColorBox_fuchi.BackColor, CType(TextBox_fuchi.Text, Integer))
        Dim brush As Brush = New SolidBrush(ColorBox_mojiiro.BackColor)

        Dim bmp_From As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        ' The old preview image is disposed before being replaced.
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        PictureBox1.Image = bmp_From
        With PictureBox1

            g.Dispose()
            g = Graphics.FromImage(.Image)
            .Font = New Font(FontSet.Name, FontSet.Size)
            path.AddString("A", FontSet.FontFamily, CInt(FontSet.Style), FontSet.Size, New Point(0, 0), StringFormat.GenericDefault)

            g.FillPath(brush, path)

            If Not TextBox_fuchi.Text = "0" Then g.DrawPath(pen, path)

            ' Reassigning the image forces a repaint, which also runs PictureBox1_Paint over it.
            .Image = .Image

        End With
        pen.Dispose()
        brush.Dispose()
        path.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Draws the same "A" straight onto the control with high-quality smoothing and compositing,
    ''' then restores both settings; any exception, e.g. no font yet, is silently ignored.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        Try

            Dim sm As System.Drawing.Drawing2D.SmoothingMode = e.Graphics.SmoothingMode
            e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality

            Dim cq As System.Drawing.Drawing2D.CompositingQuality _
                = e.Graphics.CompositingQuality
            e.Graphics.CompositingQuality = _
                CompositingQuality.HighQuality

            ' FontFamily:使用するフォント名。
            ' FontStyle:フォントスタイル。
            ' GraphicsPath:文字列の描画情報。

            Dim gpath As New System.Drawing.Drawing2D.GraphicsPath()
            ' 文字列を追加する。
            gpath.AddString("A", FontSet.FontFamily, CInt(FontSet.Style), FontSet.Size, New Point(0, 0), StringFormat.GenericDefault)
            ' アウトラインを描画する。

            Dim mypen As New Pen(ColorBox_fuchi.BackColor, CType(TextBox_fuchi.Text, Integer))
            ' Here the outline is drawn before the fill, so the fill hides the inner half of the
            ' outline's width.
            If Not TextBox_fuchi.Text = "0" Then e.Graphics.DrawPath(mypen, gpath)
            ' 文字列を描画する。
            Dim mybrush As New SolidBrush(ColorBox_mojiiro.BackColor)
            e.Graphics.FillPath(mybrush, gpath)
            ' 使用したオブジェクトを開放する。
            mypen.Dispose()
            mybrush.Dispose()
            gpath.Dispose()

            e.Graphics.SmoothingMode = sm
            e.Graphics.CompositingQuality = cq
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox_left_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_left.KeyPress
        ' Only digits and backspace are accepted; other keys are discarded, though pasted text is
        ' not checked here.
        If (e.KeyChar < "0"c Or "9"c < e.KeyChar) And e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox_Top_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Top.KeyPress
        If (e.KeyChar < "0"c Or "9"c < e.KeyChar) And e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox_fuchi_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_fuchi.KeyPress
        If (e.KeyChar < "0"c Or "9"c < e.KeyChar) And e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox_left_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_left.TextChanged
        ' Empty text becomes "0" so later Integer conversions never see an empty string; the
        ' reassignment re-raises TextChanged, which then does nothing.
        If TextBox_left.Text = "" Then TextBox_left.Text = "0"
    End Sub

    Private Sub TextBox_Top_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Top.TextChanged
        If TextBox_Top.Text = "" Then TextBox_Top.Text = "0"
    End Sub

    Private Sub TextBox_fuchi_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_fuchi.TextChanged
        If TextBox_fuchi.Text = "" Then TextBox_fuchi.Text = "0"
        ' Once FirstWake is non-zero, every width change redraws the preview.
        If Not FirstWake = 0 Then
            sample()
        End If
    End Sub

    Private Sub TextBox_imgLeft_TextKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_imgLeft.KeyPress
        If (e.KeyChar < "0"c Or "9"c < e.KeyChar) And e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox_imgTop_TextKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_imgTop.KeyPress
        If (e.KeyChar < "0"c Or "9"c < e.KeyChar) And e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox_imgSize_TextKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_imgSize.KeyPress
        If (e.KeyChar < "0"c Or "9"c < e.KeyChar) And e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox_imgLeft_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_imgLeft.TextChanged
        If TextBox_imgLeft.Text = "" Then TextBox_imgLeft.Text = "0"
    End Sub

    Private Sub TextBox_imgTop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_imgTop.TextChanged
        If TextBox_imgTop.Text = "" Then TextBox_imgTop.Text = "0"
    End Sub

    Private Sub TextBox_imgSize_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_imgSize.TextChanged
        ' An empty size becomes 1 rather than 0, so a scaled image is never given zero size.
        If TextBox_imgSize.Text = "" Then TextBox_imgSize.Text = "1"
    End Sub

    Private Sub TextBox_BackTime_TextKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_BackTime.KeyPress
        If (e.KeyChar < "0"c Or "9"c < e.KeyChar) And e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox_BackTime_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_BackTime.TextChanged
        If TextBox_BackTime.Text = "" Then TextBox_BackTime.Text = "0"
    End Sub

    Private Sub Button_imgOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_imgOpen.Click
        Dim ofd As New OpenFileDialog()

        'はじめのカレントディレクトリを指定する

        If TextBox_imgOpen.Text = "" Then
            ' With no earlier choice the dialog starts at C:\, otherwise at the path already in
            ' the box.
            ofd.InitialDirectory = "C:\"
        Else
            ofd.InitialDirectory = TextBox_imgOpen.Text
        End If

        '[ファイルの種類]に表示される選択肢を指定する
        ofd.Filter = "すべてのファイル(*.*)|*.*"

        '[ファイルの種類]ではじめに選択されるものを指定する
        ofd.FilterIndex = 1

        'タイトルを設定する
        ofd.Title = "開くファイルを選択してください"
        'ダイアログボックスを閉じる前に現在のディレクトリを復元するようにする
        ofd.RestoreDirectory = True
        ' Only an existing file can be returned with OK.
        ofd.CheckFileExists = True
        ' パスが存在していないときは、警告メッセージを表示する
        ofd.CheckPathExists = True

        'ダイアログボックスを表示する
        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'OKボタンがクリックされたとき、選択されたファイル名を表示する
            TextBox_imgOpen.Text = ofd.FileName
        End If

    End Sub

    Private Sub Button_imghyouji_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_imghyouji.Click
        ShowImg()
    End Sub

    Private Sub Button_imghihyouji_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_imghihyouji.Click
        notshowimg()
    End Sub

    Public Sub notshowimg()
        f_NoVisFmimg.Visible = False
    End Sub

    Public Sub ShowImg()
        Try
            If TextBox_imgOpen.Text = "" Then Exit Sub
            Dim sImgSize As Integer

            ' Set on each attempt; the Catch replaces this title with an error message if loading
            ' or drawing fails.
            Me.Text = "字幕・画像の表示とレス読みの追加設定"

            ' Throws if the path is not a readable image, which sends control to the Catch.
            Dim mySousu As New Bitmap(TextBox_imgOpen.Text)
            f_NoVisFmimg.Visible = True
            Dim Gz As Graphics = f_NoVisFmimg.CreateGraphics
            Gz.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic

            f_NoVisFmimg.Location = New Point(TextBox_imgLeft.Text, TextBox_imgTop.Text)
            f_NoVisFmimg.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            sImgSize = CInt(TextBox_imgSize.Text)

            If RadioButton_original.Checked = True Then
                imgRsizeW = mySousu.Size.Width
                imgRsizeH = mySousu.Size.Height
            Else
                ' The longer side becomes sImgSize and the other keeps the aspect ratio; e.g.
                ' 800x600 at size 400 gives W = 400 and H = 400 / 800 * 600 = 300, rounded on
                ' assignment.
                If mySousu.Size.Width >= mySousu.Size.Height Then
                    imgRsizeW = sImgSize
                    imgRsizeH = sImgSize / mySousu.Size.Width * mySousu.Size.Height
                Else
                    imgRsizeH = sImgSize
                    imgRsizeW = sImgSize / mySousu.Size.Height * mySousu.Size.Width
                End If
            End If

            f_NoVisFmimg.Size = New System.Drawing.Size(imgRsizeW, imgRsizeH)
            ' Drawn after resizing so the image fills the overlay at its new size.
            Gz.DrawImage(mySousu, 0, 0, imgRsizeW, imgRsizeH)

            mySousu.Dispose()
            Gz.Dispose()

        Catch ex As Exception
            Me.Text = "error:画像ファイルを読み込めませんでした"
            ' Clearing the path makes later ShowImg calls return early until a new file is chosen.
            TextBox_imgOpen.Text = ""
        End Try
    End Sub

End Class
