Imports System.IO
Imports System.Text

' The forms share one message loop and Application.OpenForms: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program as a user would, over a log the test writes in its own folder, with the
''' reading stand-in as the reading command. Every form is disposed after the test.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    ''' <summary>How WriteLine ends Read.txt on this machine.</summary>
    Protected Shared ReadOnly NL As String = Environment.NewLine
    Protected F As TwF.FormMain
    Protected LogDir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Protected Sub Start(ByVal log As String)
        Directory.CreateDirectory(LogDir)
        File.WriteAllBytes(Path.Combine(LogDir, "log.txt"), Encoding.GetEncoding(932).GetBytes(log))
        F = New TwF.FormMain
        F.TextBox_LogDir.Text = LogDir
        F.TextBox_Command.Text = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ReadStub.exe")
        F.Show()
        F.Button_log.PerformClick()
        F.Button_jimaku.PerformClick()
        F.f_LogForm.Button_AllList.PerformClick()
    End Sub

    Protected Function ReadTxt() As String
        Return File.ReadAllText(Path.Combine(LogDir, "Read.txt"), Encoding.GetEncoding(932))
    End Function

    Protected Function Spoken() As String
        Return File.ReadAllText(Path.Combine(LogDir, "Spoken.txt"))
    End Function

    ''' <summary>Selects post n (1-based) and clicks 読む in the history window.</summary>
    Protected Sub ReadPost(ByVal n As Integer)
        F.f_LogForm.ListView_log.Items(n - 1).Selected = True
        F.f_LogForm.Button_Repeat.PerformClick()
    End Sub

    Protected Function Overlay(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each fm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            fm.Dispose()
        Next
    End Sub
End Class
