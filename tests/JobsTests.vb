Imports System.IO
Imports System.Text.RegularExpressions

Public Class JobsTests
    Inherits ProgramTest

    ''' <summary>
    ''' Three posts, each ending in "&lt;end&gt;", and a trailing "書きかけ" that is not a post.
    ''' String.Format puts a picture path into post two.
    ''' </summary>
    Private Const ThreePosts As String = "一つ目" & vbCrLf & "二行目<end>" & vbCrLf & "画像 {0} です<end>" & vbCrLf & "三つ目<end>" & vbCrLf & "書きかけ"

    Private Function Picture(ByVal w As Integer, ByVal h As Integer) As String
        ' Picture runs before Start, so the folder may not exist yet.
        Directory.CreateDirectory(LogDir)
        ' The size is part of the name, so each size gets its own file.
        Dim p As String = Path.Combine(LogDir, "pic" & w & "x" & h & ".png")
        Using bmp As New Bitmap(w, h)
            bmp.Save(p, Imaging.ImageFormat.Png)
        End Using
        Return p
    End Function

    <Fact>
    Public Sub UpdateListsEachPostWithNumberTextAndPicture()
        Dim pic As String = Picture(20, 10)
        Start(String.Format(ThreePosts, pic))
        Dim items = F.f_LogForm.ListView_log.Items
        Assert.Equal(3, items.Count)
        ' Post one keeps its inner line break. Its picture column is empty because no word in it
        ' ends in a picture extension.
        Assert.Equal({"1", "一つ目" & vbCrLf & "二行目", ""}, items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
        Assert.Equal({"2", "画像 " & pic & " です", pic}, items(1).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
        Assert.Equal("3", items(2).Text)
    End Sub

    <Fact>
    Public Sub ReadWritesReadTxtAndShowsTheCaption()
        Dim pic As String = Picture(20, 10)
        Start(String.Format(ThreePosts, pic))
        F.f_LogForm.CheckBox_jimaku.Checked = True
        ReadPost(2)
        Assert.Equal("レス2、画像あり、画像 " & pic & " です" & vbCrLf & "。" & NL, ReadTxt())
        Assert.Equal(ReadTxt(), Spoken())
        Assert.Equal("画像 " & pic & " です" & vbCrLf, F.f_jimaku.textbox_jimaku.Text)
        Assert.True(Overlay(Of TwF.NoVisFm)().Visible)
    End Sub

    <Fact>
    Public Sub ContinuousReadingReadsToTheEndCountingDownWithTheTimeOnce()
        Start("A<end>" & vbCrLf & "B<end>" & vbCrLf & "C<end>" & vbCrLf)
        F.CBTime_onoff.Checked = True
        F.TextBox_BefRead2.Text = "開始、"
        F.TextBox_BefRead.Text = "&N番&R、"
        F.f_LogForm.Button_nagashi.PerformClick()
        ' The time (H時m分、) and the 開始、 text are read only before post one. &N is replaced by the
        ' post number and &R by the posts left, counting down 3, 2, 1.
        Assert.Matches("^開始、1番3、\d+時\d+分、A\r\n。" & NL & "2番2、B\r\n。" & NL & "3番1、C\r\n。" & NL & "$", Spoken())
    End Sub

    <Fact>
    Public Sub ContinuousReadingOfAnEmptyLogReadsTheNoPostText()
        ' With no "<end>" the list stays empty, so continuous reading reads the no-post text
        ' instead.
        Start("書きかけ")
        F.f_LogForm.Button_nagashi.PerformClick()
        Assert.Equal("新しいレスはありません" & NL, Spoken())
    End Sub

    <Fact>
    Public Sub MirrorListsHttpAndMmsAddressesWithPorts()
        Start("鏡 http://a.test:8080/live です<end>" & vbCrLf & "なし<end>" & vbCrLf & "mms://m.test:1755<end>" & vbCrLf)
        F.f_LogForm.Button_mirror.PerformClick()
        ' Each address is cut to scheme, host and port, followed by "/". The post with no address
        ' adds no line.
        Assert.Equal("http://a.test:8080/" & vbCrLf & "mms://m.test:1755/" & vbCrLf, Overlay(Of TwF.Mirrors)().TextBox_mirrors.Text)
        ReadPost(1)
        Assert.Equal("レス1、鏡 http://a.test:8080/live です" & vbCrLf & "。" & NL, ReadTxt())
    End Sub

    <Fact>
    Public Sub CaptionShowsWithAKeyBesideTheOutlineColourAndHides()
        Start("")
        Dim j As TwF.jimaku = F.f_jimaku
        j.textbox_jimaku.Text = "字幕"
        j.ColorBox_fuchi.BackColor = Color.FromArgb(255, 0, 10)
        j.Button_hyouji.PerformClick()
        Dim cap As TwF.NoVisFm = Overlay(Of TwF.NoVisFm)()
        Assert.True(cap.Visible)
        ' An outline of (255,0,10) gives a key of (254,1,11), one step off in each channel, so the
        ' outline is not made transparent.
        Assert.Equal(Color.FromArgb(254, 1, 11).ToArgb(), cap.TransparencyKey.ToArgb())
        Assert.Equal(cap.TransparencyKey, cap.BackColor)
        j.Button_hihyouji.PerformClick()
        Assert.False(cap.Visible)
    End Sub

    <Fact>
    Public Sub PictureKeepsItsSizeOrFitsTheSquare()
        Start("")
        Dim j As TwF.jimaku = F.f_jimaku
        j.TextBox_imgOpen.Text = Picture(200, 100)
        j.Button_imghyouji.PerformClick()
        Dim img As TwF.NoVisFmImg = Overlay(Of TwF.NoVisFmImg)()
        Assert.True(img.Visible)
        Assert.Equal(New Size(200, 100), img.Size)
        j.RadioButton_SQ.Checked = True
        j.Button_imghyouji.PerformClick()
        ' In square mode the picture is scaled to fit 300 pixels with its ratio kept: 200x100
        ' times 1.5 gives 300x150.
        Assert.Equal(New Size(300, 150), img.Size)
        j.TextBox_imgOpen.Text = Picture(100, 250)
        j.Button_imghyouji.PerformClick()
        ' 100x250 times 1.2 gives 120x300.
        Assert.Equal(New Size(120, 300), img.Size)
    End Sub

    <Fact>
    Public Sub UnreadablePictureGivesTheErrorTitleAndClearsThePath()
        Start("")
        Dim p As String = Path.Combine(LogDir, "not.png")
        ' The name ends in .png, but the file holds text, so loading it fails.
        File.WriteAllText(p, "no picture")
        F.f_jimaku.TextBox_imgOpen.Text = p
        F.f_jimaku.Button_imghyouji.PerformClick()
        Assert.Equal("error:画像ファイルを読み込めませんでした", F.f_jimaku.Text)
        Assert.Equal("", F.f_jimaku.TextBox_imgOpen.Text)
    End Sub

    <Fact>
    Public Sub CaptionAndPictureHideAfterTheSetTime()
        Dim pic As String = Picture(20, 10)
        Start(String.Format(ThreePosts, pic))
        F.f_LogForm.CheckBox_jimaku.Checked = True
        F.f_LogForm.CheckBox_img.Checked = True
        F.f_jimaku.CheckBox_BackJimaku.Checked = True
        F.f_jimaku.CheckBox_BackImg.Checked = True
        ' One second, which gives a 1000 ms timer interval.
        F.f_jimaku.TextBox_BackTime.Text = "1"
        ReadPost(2)
        Dim cap As TwF.NoVisFm = Overlay(Of TwF.NoVisFm)()
        Dim img As TwF.NoVisFmImg = Overlay(Of TwF.NoVisFmImg)()
        Assert.True(cap.Visible And img.Visible)
        ' Form timers tick only while messages are pumped, hence DoEvents, with a five-second
        ' limit.
        Dim until As Date = Now.AddSeconds(5)
        While (cap.Visible Or img.Visible) And Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.False(cap.Visible Or img.Visible)
    End Sub
End Class
