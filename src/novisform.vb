' Two forms driven by the jimaku form passed to their constructors: NoVisFmImg paints the image
' file named in jimaku's TextBox_imgOpen, scaled to jimaku's imgRsizeW by imgRsizeH, and NoVisFm
' paints jimaku's subtitle text as a filled and optionally outlined glyph path. Both read every
' setting from jimaku when they paint, so a repaint is what picks up edited values. Both can be
' dragged with the left mouse button and write their new position back into jimaku's text boxes. A
' double-click on either one hides it rather than closing it.
Option Explicit On 

Imports System.Drawing.Drawing2D

Partial Public Class NoVisFmImg
    '非表示のフォーム.
    '画像描画
    Inherits System.Windows.Forms.Form

    '////////////////////////////////////////////////////
    Dim JForm As jimaku    '字幕メインフォーム参照

    '描画位置調整
    Private mousePoint As Point     '位置記録

    ''' <summary>
    ''' This overload leaves JForm unset, and every handler below reads JForm.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The handlers need this overload, since they read their path, size and position boxes through
    ''' the stored reference.
    ''' </summary>
    Public Sub New(ByVal fr As jimaku)
        MyBase.New()

        JForm = fr  ' 字幕フォームの参照を記録しておく
        '
        ' この呼び出しは Windows フォーム デザイナで必要です。
        '
        InitializeComponent()
    End Sub
    Private Sub NoVisFmImg_MouseDown(ByVal sender As Object, ByVal e As _
        System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        '--------------------------------------------------------------------
        'フォーム上でマウスのボタンが押されたときの処理．
        '押された位置を記録する
        '--------------------------------------------------------------------
        If ((e.Button And MouseButtons.Left) = MouseButtons.Left) = True Then
            ' This is in client coordinates, so it stays the cursor's offset inside the form for
            ' the whole drag.
            mousePoint = New Point(e.X, e.Y)

        End If
    End Sub
    Private Sub NoVisFmImg_MouseMove(ByVal sender As Object, ByVal e As _
        System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        '--------------------------------------------------------------------
        'フォーム上でマウスが移動したときの処理．
        '押されているボタンが左ボタン
        '前にいたところからの差を求めてその分だけずらす
        '座標もTextboxに代入
        '--------------------------------------------------------------------
        If ((e.Button And MouseButtons.Left) = MouseButtons.Left) = True Then

            'フォーム上でマウスのボタンが押されていれば．
            Me.Left += e.X - mousePoint.X
            ' Moving the form by the cursor's change keeps the cursor at the same client point.
            ' With a press at (10,5) and a move event at (14,8), the form shifts by (4,3), and the
            ' cursor is again at (10,5) relative to the form.
            Me.Top += e.Y - mousePoint.Y


            ' Echoes the new screen position into jimaku so its position boxes match where the
            ' image form was dragged.
            JForm.TextBox_imgLeft.Text = CStr(Me.Left)
            JForm.TextBox_imgTop.Text = CStr(Me.Top)
        End If
    End Sub
    Private Sub NoVisFmImg_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        '画像の描画
        Try
            ' The file is loaded again on each paint. A missing or unreadable path throws, is
            ' caught below, and the form stays unpainted.
            Dim bmp As New Bitmap(JForm.TextBox_imgOpen.Text)
            e.Graphics.SmoothingMode = SmoothingMode.HighQuality
            e.Graphics.CompositingQuality = CompositingQuality.HighQuality
            Dim g As Graphics = Me.CreateGraphics()
            g.InterpolationMode = InterpolationMode.HighQualityBicubic
            ' The image is drawn from the form's top-left corner at jimaku's target width and
            ' height, so it is stretched or shrunk to that size whatever its own dimensions are.
            g.DrawImage(bmp, 0, 0, Me.JForm.imgRsizeW, Me.JForm.imgRsizeH)
            g.Dispose()
            bmp.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This only hides the form, so it keeps its position and can be shown again.
    ''' </summary>
    Private Sub NoVisFmImg_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
        Me.Visible = False
    End Sub
End Class

Partial Public Class NoVisFm
    '継承
    Inherits System.Windows.Forms.Form

    '////////////////////////////////////////////////////
    Dim JForm As jimaku    'フォーム参照
    Dim font_Set As System.Drawing.Font

    '文字列描画位置調整
    Private mousePoint As Point     '位置記録

    Public Sub New()
        MyBase.New()

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    Public Sub New(ByVal fr As jimaku)
        'コンストラクター
        MyBase.New()

        JForm = fr  ' 字幕フォームの参照を記録しておく
        '
        ' この呼び出しは Windows フォーム デザイナで必要です。
        '
        InitializeComponent()
    End Sub
    Private Sub NoVisFm_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        '
        'フォーム上に描かれたときの処理．
        '字幕の文字列を縁取り付きで描画する
        '
        Try
            Dim penSet As System.Drawing.Pen        '縁取り
            Dim brushSet As System.Drawing.Brush    '色
            Dim graphicsPath1 As GraphicsPath       '文字列のアウトライン
            e.Graphics.SmoothingMode = SmoothingMode.HighQuality
            e.Graphics.CompositingQuality = CompositingQuality.HighQuality


            '文字列のアウトラインを求める
            graphicsPath1 = New GraphicsPath
            ' The glyph outlines come from jimaku's current text and font, laid out from the
            ' client origin, so the text begins at the form's top-left corner.
            graphicsPath1.AddString(Me.JForm.textbox_jimaku.Text, _
                            Me.JForm.FontSet.FontFamily, _
                            Me.JForm.FontSet.Style, _
                            Me.JForm.FontSet.Size, _
                            New Point(0, 0), _
                            StringFormat.GenericDefault)
            '輪郭描画のためのPenオブジェクトを生成する
            penSet = New Pen(Me.JForm.ColorBox_fuchi.BackColor, CInt(Me.JForm.TextBox_fuchi.Text))
            '文字描画のためのSolidBrushオブジェクトを生成する
            brushSet = New SolidBrush(Me.JForm.ColorBox_mojiiro.BackColor)
            '輪郭描画を行う
            '太さが0ならスキップする
            If (Me.JForm.TextBox_fuchi.Text <> "0") Then
                ' The outline is stroked before the fill so that the fill covers the inner part of
                ' the stroke and the outline shows only outside the letters.
                e.Graphics.DrawPath(penSet, graphicsPath1)
            End If
            '文字列描画を行う
            e.Graphics.FillPath(brushSet, graphicsPath1)

            'Penオブジェクトを破棄する
            penSet.Dispose()
            'SolidBrushオブジェクトを破棄する
            brushSet.Dispose()
            ' Each GDI+ object is created again on every paint, so all three are released here.
            graphicsPath1.Dispose()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub NoVisFm_MouseDown(ByVal sender As Object, ByVal e As _
            System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        '--------------------------------------------------------------------
        'フォーム上でマウスのボタンが押されたときの処理．
        '押された位置を記録する
        '--------------------------------------------------------------------
        If ((e.Button And MouseButtons.Left) = MouseButtons.Left) = True Then
            ' This is the drag anchor used by NoVisFm_MouseMove, in client coordinates.
            mousePoint = New Point(e.X, e.Y)

        End If
    End Sub
    Private Sub NoVisFm_MouseMove(ByVal sender As Object, ByVal e As _
           System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        '--------------------------------------------------------------------
        'フォーム上でマウスが移動したときの処理．
        '押されているボタンが左ボタン
        '前にいたところからの差を求めてその分だけずらす
        '座標もTextboxに代入
        '--------------------------------------------------------------------
        If ((e.Button And MouseButtons.Left) = MouseButtons.Left) = True Then

            'フォーム上でマウスのボタンが押されていれば．
            Me.Left += e.X - mousePoint.X
            ' Same delta scheme as the image form: adding the cursor's movement from the anchor
            ' keeps the grab point fixed under the cursor.
            Me.Top += e.Y - mousePoint.Y


            ' Keeps jimaku's text position boxes in step with the dragged location.
            JForm.TextBox_left.Text = CStr(Me.Left)
            JForm.TextBox_Top.Text = CStr(Me.Top)
        End If
    End Sub

    ''' <summary>
    ''' Hides rather than closes, so jimaku can show this instance again.
    ''' </summary>
    Private Sub NoVisFm_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
        Me.Visible = False

    End Sub
End Class
