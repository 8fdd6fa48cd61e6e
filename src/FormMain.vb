Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Partial Public Class FormMain

    ''' <summary>
    ''' The history window and the caption window are made once, with this form, and are then
    ''' only shown and hidden.
    ''' </summary>
    Friend f_LogForm As New LogForm(Me)
    Friend f_jimaku As New jimaku
    Public bunki As Integer = 0
    Public PubRemainRes As Integer

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        TextBox_LogDir.Text = Application.StartupPath
        ' The first argument of the start command names the reading program.
        If My.Application.CommandLineArgs.Count > 0 Then TextBox_Command.Text = My.Application.CommandLineArgs(0)
        ' A starting font, so the preview and the caption work before a font is chosen.
        f_jimaku.FontSet = New Font(Me.Font.FontFamily, 24)
        f_jimaku.Label_font.Text = f_jimaku.FontSet.Name + " " + CInt(f_jimaku.FontSet.Size).ToString + "px"
        f_jimaku.FirstWake = 1
    End Sub

    ''' <summary>
    ''' The history window reads these settings as its own fields, so they follow every change.
    ''' </summary>
    Private Sub LogSettings_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_DainariRead.TextChanged, TextBox_BefRead.TextChanged, TextBox_AftRead.TextChanged, TextBox_LogDir.TextChanged, TextBox_LogFile.TextChanged
        f_LogForm.DinariRead = TextBox_DainariRead.Text
        f_LogForm.BefRead = TextBox_BefRead.Text
        f_LogForm.AftRead = TextBox_AftRead.Text
        f_LogForm.DirLog = TextBox_LogDir.Text
        f_LogForm.AllText = TextBox_LogFile.Text
    End Sub

    Private Sub RadioButton_bunki_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton_bunki0.CheckedChanged, RadioButton_bunki1.CheckedChanged, RadioButton_bunki2.CheckedChanged
        If RadioButton_bunki1.Checked Then
            bunki = 1
        ElseIf RadioButton_bunki2.Checked Then
            bunki = 2
        Else
            bunki = 0
        End If
    End Sub

    Private Sub Button_log_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_log.Click
        f_LogForm.Visible = True
    End Sub

    Private Sub Button_jimaku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_jimaku.Click
        f_jimaku.Visible = True
    End Sub

    ''' <summary>
    ''' Lists every post of the log: each ends with "<end>", and the text after the last marker is
    ''' no post. The picture column holds the first word that names a picture file.
    ''' </summary>
    Public Sub ReadFormLog()
        Try
            If File.Exists(f_LogForm.DirLog & "\" & f_LogForm.AllText) Then
                Dim sr As New StreamReader(f_LogForm.DirLog & "\" & f_LogForm.AllText, Encoding.GetEncoding(932))
                Dim b() As String = Split(sr.ReadToEnd, "<end>")
                sr.Close()
                Dim lv As ListView = f_LogForm.ListView_log
                lv.Clear()
                lv.View = View.Details
                lv.Columns.Add("No", 50, HorizontalAlignment.Right)
                lv.Columns.Add("レス", 250, HorizontalAlignment.Left)
                lv.Columns.Add("画像", 80, HorizontalAlignment.Left)
                For i As Integer = 0 To b.Length - 2
                    ' The line break after a marker belongs to no post.
                    If b(i).StartsWith(vbCrLf) Then b(i) = b(i).Substring(2)
                    Dim lvs As ListViewItem = lv.Items.Add(CStr(i + 1))
                    lvs.SubItems.Add(b(i))
                    lvs.SubItems.Add(Regex.Match(b(i), "\S+\.(jpe?g|png|gif|bmp)(?!\S)", RegexOptions.IgnoreCase).Value)
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub ReadTimeCheck(ByRef text As String)
        text = Format(Now, "H時m分、")
    End Sub

    ''' <summary>
    ''' Runs the reading program on Read.txt and returns when it has ended, so the next post
    ''' cannot overwrite the file first.
    ''' </summary>
    Public Sub CommandPrompt()
        Dim psi As New ProcessStartInfo(TextBox_Command.Text, """" & f_LogForm.DirLog & "\Read.txt""")
        psi.UseShellExecute = False
        Dim p As Process = Process.Start(psi)
        p.WaitForExit()
        p.Close()
    End Sub

    ''' <summary>
    ''' Flag 0 comes from 読む in the history window and follows its 字幕 box; 1 and 2 come from
    ''' continuous reading and follow 字幕表示 in the caption window.
    ''' </summary>
    Public Sub LogJimaku(ByVal text As String, ByVal Flag As Integer)
        If IIf(Flag = 0, f_LogForm.CheckBox_jimaku.Checked, f_jimaku.CheckBox_AddJimaku.Checked) Then
            f_jimaku.textbox_jimaku.Text = text
            f_jimaku.ShowJimaku()
            If f_jimaku.CheckBox_BackJimaku.Checked Then BackTimerStart(Timer_BackJimaku)
        End If
    End Sub

    Public Sub LogImg(ByVal path As String, ByVal Flag As Integer)
        If IIf(Flag = 0, f_LogForm.CheckBox_img.Checked, f_jimaku.CheckBox_AddImg.Checked) Then
            f_jimaku.TextBox_imgOpen.Text = path
            f_jimaku.ShowImg()
            If f_jimaku.CheckBox_BackImg.Checked Then BackTimerStart(Timer_BackImg)
        End If
    End Sub

    ''' <summary>
    ''' Hides the caption or the picture again after TextBox_BackTime seconds; 0 hides it at once.
    ''' </summary>
    Private Sub BackTimerStart(ByVal tm As System.Windows.Forms.Timer)
        tm.Stop()
        tm.Interval = Math.Max(1, CInt(f_jimaku.TextBox_BackTime.Text) * 1000)
        tm.Start()
    End Sub

    Private Sub Timer_BackJimaku_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_BackJimaku.Tick
        Timer_BackJimaku.Stop()
        f_jimaku.NotShowJimaku()
    End Sub

    Private Sub Timer_BackImg_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_BackImg.Tick
        Timer_BackImg.Stop()
        f_jimaku.notshowimg()
    End Sub

    ''' <summary>
    ''' Reads the posts from the selected one, or from the first, to the end of the list. The one
    ''' ReadTimeFlag is passed on, so the time and the first text are said once.
    ''' </summary>
    Public Sub RenYomi(ByVal ReadTimeFlag As Integer)
        Dim lv As ListView = f_LogForm.ListView_log
        If lv.Items.Count = 0 Then
            f_LogForm.NoResRead(IIf(CBTime_onoff.Checked, 2, 1))
            Exit Sub
        End If
        Dim start As Integer = 0
        If lv.SelectedItems.Count > 0 Then start = lv.SelectedItems(0).Index
        PubRemainRes = lv.Items.Count - start
        For i As Integer = start To lv.Items.Count - 1
            lv.SelectedItems.Clear()
            lv.Items(i).Selected = True
            f_LogForm.RepeatEx(IIf(f_jimaku.CheckBox_NotYomiko.Checked, 2, 1), ReadTimeFlag)
        Next
    End Sub
End Class
