Imports System.IO

''' <summary>
''' Checks how the reading settings change the text written to Read.txt or spoken: quote lines, the
''' length limit, the two pause modes, starting from a selected post, and showing captions without
''' reading.
''' </summary>
Public Class RulesTests
    Inherits ProgramTest

    <Fact>
    Public Sub QuoteLinesAreReplacedWhenOffAndTheMarkReadWhenOn()
        Start(">>1 見て" & vbCrLf & "本文<end>" & vbCrLf)
        ReadPost(1)
        ' With quote reading off, the whole quote line is replaced by 引用.
        Assert.Equal("レス1、引用" & vbCrLf & "本文" & vbCrLf & "。" & NL, ReadTxt())
        F.CheckBox_InyouReadOnOff.Checked = True
        ReadPost(1)
        ' With it on, the quote mark is read as words and the rest of the line is kept.
        Assert.Equal("レス1、引用引用1 見て" & vbCrLf & "本文。" & NL, ReadTxt())
    End Sub

    <Fact>
    Public Sub LongBodiesAreCutUnlessTheLimitIsZero()
        Start("1234567890<end>" & vbCrLf)
        F.Textbox_ResLesBit.Text = "5"
        ReadPost(1)
        ' A limit of 5 keeps the first five characters, adds 以下略 and drops the line break.
        Assert.Equal("レス1、12345以下略。" & NL, ReadTxt())
        F.Textbox_ResLesBit.Text = "0"
        ReadPost(1)
        Assert.Equal("レス1、1234567890" & vbCrLf & "。" & NL, ReadTxt())
    End Sub

    <Fact>
    Public Sub PauseAIsFixedAndPauseBFollowsTheBodyLength()
        Start("12345678<end>" & vbCrLf)
        F.RadioButton_bunki1.PerformClick()
        ReadPost(1)
        ' Pause A always adds five commas after 。.
        Assert.Equal("レス1、12345678" & vbCrLf & "。,,,,," & NL, ReadTxt())
        F.RadioButton_bunki2.PerformClick()
        F.TextBox_ResWaitB.Text = "4"
        ReadPost(1)
        ' Pause B is the body length divided by the setting: 8 characters / 4 gives two commas.
        Assert.Equal("レス1、12345678" & vbCrLf & "。,," & NL, ReadTxt())
    End Sub

    <Fact>
    Public Sub ContinuousReadingStartsAtTheSelectedPost()
        Start("A<end>" & vbCrLf & "B<end>" & vbCrLf & "C<end>" & vbCrLf)
        F.TextBox_BefRead.Text = "&N番&R、"
        ' Selecting index 1 starts the reading at B, with 2 posts left.
        F.f_LogForm.ListView_log.Items(1).Selected = True
        F.f_LogForm.Button_nagashi.PerformClick()
        Assert.Equal("2番2、B" & vbCrLf & "。" & NL & "3番1、C" & vbCrLf & "。" & NL, Spoken())
    End Sub

    <Fact>
    Public Sub ContinuousReadingWithoutReadingOnlyShowsTheCaptions()
        Start("A<end>" & vbCrLf & "B<end>" & vbCrLf)
        F.f_jimaku.CheckBox_NotYomiko.Checked = True
        F.f_jimaku.CheckBox_AddJimaku.Checked = True
        F.f_LogForm.Button_nagashi.PerformClick()
        ' With reading turned off, Read.txt is never written, while the captions still show the
        ' last post.
        Assert.False(File.Exists(Path.Combine(LogDir, "Read.txt")))
        Assert.Equal("B" & vbCrLf, F.f_jimaku.textbox_jimaku.Text)
        Assert.True(Overlay(Of TwF.NoVisFm)().Visible)
    End Sub
End Class
