' Lists logged posts in a ListView and turns a selected post into text to be read aloud, using
' settings held on the main form. The mirror button reads a Shift_JIS log file from DirLog and
' AllText and splits it into posts on "<end>". It lists each post that holds an http or mms
' address and collects each address's host and port into a list shown in a Mirrors window.
' RepeatEx and NoResRead overwrite Read.txt in DirLog and then call MForm.CommandPrompt. The
' public fields and MForm must be set before the buttons are used.
Imports System.IO
Imports System.Text

Partial Public Class LogForm

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加してください。

    End Sub

#Region "初期化処理"
    ''' <summary>
    ''' Cancelling the close and hiding the form keeps this instance and its list alive, so it can
    ''' be shown again.
    ''' </summary>
    Private Sub LogForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        e.Cancel = True
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' One Mirrors window is created per LogForm and reused for every mirror listing.
    ''' </summary>
    Dim MF As New Mirrors

    Private MForm As FormMain
    ''' <summary>
    ''' Only this constructor sets MForm, which every button handler except the mirror one relies
    ''' on.
    ''' </summary>
    Public Sub New(ByVal fr As FormMain)
        MyBase.New()
        MForm = fr

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
        'InitializeComponent() 呼び出しの後で初期化を追加してください。

    End Sub
#End Region

    Private Sub Button_AllList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_AllList.Click
        MForm.ReadFormLog()
    End Sub

    ''' <summary>
    ''' The list text is set only when the window was hidden, so a listing made while it is open is
    ''' not shown.
    ''' </summary>
    Sub mirrorshow(ByVal list As String)
        If MF.Visible = False Then
            MF.Visible = True
            MF.TextBox_mirrors.Text = list
        End If
    End Sub

    Private Sub Button_mirror_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_mirror.Click
        Try
            If File.Exists(DirLog & "\" & AllText) Then
                Dim sr As New System.IO.StreamReader(DirLog & "\" & AllText, System.Text.Encoding.GetEncoding(932))
                Dim txt As String = sr.ReadToEnd
                Dim para1 As String = ""
                Dim i, j, m As Integer
                Dim c As String
                ListView_log.Clear()
                ListView_log.View = View.Details
                ListView_log.Columns.Add("No", 50, HorizontalAlignment.Right)
                ListView_log.Columns.Add("レス", 330, HorizontalAlignment.Left)
                ' DinariRead is turned into ">" and the before/after markers are removed. CRLFs
                ' are then dropped, so "<end>" alone separates posts.
                If DinariRead <> "" Then
                    txt = txt.Replace(DinariRead, ">")
                End If
                If BefRead <> "" Then
                    txt = txt.Replace(BefRead, "")
                End If
                If AftRead <> "" Then
                    txt = txt.Replace(AftRead, "")
                End If
                txt = txt.Replace(vbCrLf, "")
                Dim b() As String = Split(txt, "<end>")
                ' j counts the appended addresses and is passed as the image index, which this list
                ' does not use; each post's text goes to the row just added.
                j = -1
                ' The piece after the last "<end>" is never read, because the loop stops at Length
                ' - 2.
                For i = 0 To b.Length - 2
                    Try
                        If InStr(b(i), "http") <> 0 Then
                            Dim h() As String = Split(b(i), "http:")
                            Dim a() As String = Split(h(1), ":")
                            For m = 0 To a(1).Length - 1
                                c = a(1).Substring(m, 1)
                                If Not IsNumeric(c) Then
                                    para1 &= "http:" & a(0) & ":" & a(1).Substring(0, m) & "/" & vbCrLf
                                    j += 1
                                    Exit For
                                ElseIf m = a(1).Length - 1 Then
                                    para1 &= "http:" & a(0) & ":" & a(1).Substring(0, m + 1) & "/" & vbCrLf
                                    j += 1
                                End If
                            Next
                            ListView_log.Items.Add(CStr(i + 1), j).SubItems.AddRange(New String() {b(i), ""})
                        End If
                        ' A post holding both an http and an mms address is added as two rows.
                        If InStr(b(i), "mms") <> 0 Then
                            Dim h() As String = Split(b(i), "mms:")
                            Dim a() As String = Split(h(1), ":")
                            For m = 0 To a(1).Length - 1
                                c = a(1).Substring(m, 1)
                                If Not IsNumeric(c) Then
                                    para1 &= "mms:" & a(0) & ":" & a(1).Substring(0, m) & "/" & vbCrLf
                                    j += 1
                                    Exit For
                                ElseIf m = a(1).Length - 1 Then
                                    para1 &= "mms:" & a(0) & ":" & a(1).Substring(0, m + 1) & "/" & vbCrLf
                                    j += 1
                                End If
                            Next
                            ListView_log.Items.Add(CStr(i + 1), j).SubItems.AddRange(New String() {b(i), ""})
                        End If
                    Catch ex As Exception

                    End Try
                Next
                mirrorshow(para1)
                sr.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Button_Repeat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Repeat.Click
        RepeatEx(0, 0)
    End Sub

    Private Sub ListView_log_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView_log.DoubleClick
        RepeatEx(0, 0)
    End Sub

    ''' <summary>
    ''' DinariRead is swapped to "&gt;" when the log is loaded and back again in RepeatEx; DirLog
    ''' and AllText locate the log file.
    ''' </summary>
    Public DinariRead As String
    Public BefRead As String
    Public AftRead As String
    Public DirLog As String
    Public AllText As String

    ''' <summary>
    ''' Flag 2 skips writing Read.txt but still passes the post to LogImg and LogJimaku.
    ''' ReadTimeFlag is ByRef: it adds the time and TextBox_BefRead2 while 0, then sets it to 1, so
    ''' a caller reusing one variable gets them once.
    ''' </summary>
    Public Sub RepeatEx(ByVal Flag As Integer, ByRef ReadTimeFlag As Integer)
        If ListView_log.SelectedItems.Count = 0 Then Exit Sub
        Dim lvs As ListViewItem = ListView_log.SelectedItems.Item(0) '1レコード
        Dim i, JimakuDot As Integer
        Dim DoText, ReRead, ReadTime As String
        DoText = ""                       '本文のリセット
        ReRead = ""                       '読み上げ変数のリセット
        If ReadTimeFlag = 0 Then
            If MForm.CBTime_onoff.Checked Then
                MForm.ReadTimeCheck(ReadTime)
                DoText = ReadTime
            End If
            ReRead &= MForm.TextBox_BefRead2.Text       ''読み前'
            ReadTimeFlag = 1
        End If
        ' With quote reading off, every line containing ">" is replaced whole by
        ' TextBox_DainariRead.
        If MForm.CheckBox_InyouReadOnOff.Checked = False Then
            Dim a() As String = Split(lvs.SubItems(1).Text, vbCrLf)
            For i = 0 To a.Length - 1
                If InStr(a(i), ">") = 0 Then       'ダイナリードしない
                    DoText = DoText & (a(i) & vbCrLf)            '本文作成
                Else                             'ダイナリードする
                    DoText = DoText & (MForm.TextBox_DainariRead.Text & vbCrLf)    '本文作成
                End If
            Next
        Else
            DoText &= lvs.SubItems(1).Text
        End If
        ' With a limit of 100, a 150-character post is cut to 100 and TextBox_ResLesRead is
        ' appended.
        If CInt(MForm.Textbox_ResLesBit.Text) > 0 Then
            If DoText.Length > CInt(MForm.Textbox_ResLesBit.Text) Then      '本文の閾値処理
                DoText = DoText.Substring(0, CInt(MForm.Textbox_ResLesBit.Text))
                DoText &= MForm.TextBox_ResLesRead.Text
            End If
        End If
        ReRead &= MForm.TextBox_BefRead.Text                '読み前
        ' &N becomes the row's number column and &R the remaining count, which is then lowered by
        ' one for the next post.
        ReRead = ReRead.Replace("&N", lvs.SubItems(0).Text)      'レス番調整'
        ReRead = ReRead.Replace("&R", CStr(MForm.PubRemainRes))
        MForm.PubRemainRes -= 1
        ' Any text in the third column marks an image; the mirror list leaves it empty.
        If lvs.SubItems(2).Text <> "" Then ReRead &= MForm.TextBox_ImgRead.Text  '画像存在アリ'
        ReRead &= DoText                                                         '本文'
        If CInt(MForm.Textbox_ResLesBit.Text) > 0 Then
            ' A post of exactly the limit is not cut above but still gets the suffix here. A cut
            ' post is longer than the limit unless the suffix is empty.
            If DoText.Length = CInt(MForm.Textbox_ResLesBit.Text) Then      '本文の閾値処理
                ReRead &= MForm.TextBox_ResLesRead.Text
            End If
        End If
        If MForm.CheckBox_InyouReadOnOff.Checked = True Then ReRead = ReRead.Replace(">", DinariRead)
        ReRead &= MForm.TextBox_AftRead.Text      'レス間'
        ' Commas are appended as pauses. In mode 1, ResWaitA 1000 gives 5 commas, and CInt rounds
        ' 900/200 = 4.5 to 4. In mode 2, a 40-character post with ResWaitB 5 gives 20 * 5 / 10 =
        ' 10 commas.
        If MForm.bunki = 1 Then
            Dim CL As String = ""
            For i = 1 To CInt(CInt(MForm.Textbox_ResWaitA.Text) / 200)
                CL &= ","
            Next
            ReRead &= CL
        ElseIf MForm.bunki = 2 Then
            Dim CL As String = ""
            JimakuDot = CInt(DoText.Length / 2)
            For i = 1 To CInt(JimakuDot * CInt(MForm.TextBox_ResWaitB.Text) / 10)
                CL &= ","
            Next
            ReRead &= CL
        End If
        If Flag <> 2 Then
            ' The False argument overwrites Read.txt, so it holds only the latest text.
            Dim streamW As New StreamWriter(DirLog & "\Read.txt", False, System.Text.Encoding.GetEncoding(932))
            streamW.WriteLine(ReRead)
            streamW.Close()
            MForm.CommandPrompt()
        End If
        If lvs.SubItems(2).Text <> "" Then
            MForm.LogImg(lvs.SubItems(2).Text, Flag)
        End If
        MForm.LogJimaku(DoText, Flag)
    End Sub

    Private Sub Button_nagashi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_nagashi.Click
        MForm.RenYomi(0)
    End Sub

    ''' <summary>
    ''' Flag 0 writes the time, 1 writes TextBox_ResRes and 2 writes both. Any other value leaves
    ''' ReRead Nothing, so an empty line is written.
    ''' </summary>
    Public Sub NoResRead(ByVal Flag As Integer)
        Dim ReRead As String
        If Flag = 0 Then
            MForm.ReadTimeCheck(ReRead)
        ElseIf Flag = 1 Then
            ReRead = MForm.TextBox_ResRes.Text
        ElseIf Flag = 2 Then
            MForm.ReadTimeCheck(ReRead)
            ReRead &= MForm.TextBox_ResRes.Text
        End If
        Dim streamW As New System.IO.StreamWriter(DirLog & "\Read.txt", False, System.Text.Encoding.GetEncoding(932))
        streamW.WriteLine(ReRead)
        streamW.Close()
        MForm.CommandPrompt()
    End Sub
End Class
