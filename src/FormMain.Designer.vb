Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナに必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox_LogDir As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_LogFile As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Command As System.Windows.Forms.TextBox
    Friend WithEvents CBTime_onoff As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_InyouReadOnOff As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_BefRead2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_BefRead As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_AftRead As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_DainariRead As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_ImgRead As System.Windows.Forms.TextBox
    Friend WithEvents Textbox_ResLesBit As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_ResLesRead As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_ResRes As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_bunki0 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_bunki1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_bunki2 As System.Windows.Forms.RadioButton
    Friend WithEvents Textbox_ResWaitA As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_ResWaitB As System.Windows.Forms.TextBox
    Friend WithEvents Button_log As System.Windows.Forms.Button
    Friend WithEvents Button_jimaku As System.Windows.Forms.Button
    Friend WithEvents Timer_BackJimaku As System.Windows.Forms.Timer
    Friend WithEvents Timer_BackImg As System.Windows.Forms.Timer
    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox_LogDir = New System.Windows.Forms.TextBox
        Me.TextBox_LogFile = New System.Windows.Forms.TextBox
        Me.TextBox_Command = New System.Windows.Forms.TextBox
        Me.CBTime_onoff = New System.Windows.Forms.CheckBox
        Me.CheckBox_InyouReadOnOff = New System.Windows.Forms.CheckBox
        Me.TextBox_BefRead2 = New System.Windows.Forms.TextBox
        Me.TextBox_BefRead = New System.Windows.Forms.TextBox
        Me.TextBox_AftRead = New System.Windows.Forms.TextBox
        Me.TextBox_DainariRead = New System.Windows.Forms.TextBox
        Me.TextBox_ImgRead = New System.Windows.Forms.TextBox
        Me.Textbox_ResLesBit = New System.Windows.Forms.TextBox
        Me.TextBox_ResLesRead = New System.Windows.Forms.TextBox
        Me.TextBox_ResRes = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton_bunki0 = New System.Windows.Forms.RadioButton
        Me.RadioButton_bunki1 = New System.Windows.Forms.RadioButton
        Me.RadioButton_bunki2 = New System.Windows.Forms.RadioButton
        Me.Textbox_ResWaitA = New System.Windows.Forms.TextBox
        Me.TextBox_ResWaitB = New System.Windows.Forms.TextBox
        Me.Button_log = New System.Windows.Forms.Button
        Me.Button_jimaku = New System.Windows.Forms.Button
        Me.Timer_BackJimaku = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_BackImg = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 16)
        Me.Label1.Text = "ログフォルダ"
        '
        'TextBox_LogDir
        '
        Me.TextBox_LogDir.Location = New System.Drawing.Point(160, 8)
        Me.TextBox_LogDir.Name = "TextBox_LogDir"
        Me.TextBox_LogDir.Size = New System.Drawing.Size(272, 19)
        Me.TextBox_LogDir.TabIndex = 0
        Me.TextBox_LogDir.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 16)
        Me.Label2.Text = "ログファイル名"
        '
        'TextBox_LogFile
        '
        Me.TextBox_LogFile.Location = New System.Drawing.Point(160, 32)
        Me.TextBox_LogFile.Name = "TextBox_LogFile"
        Me.TextBox_LogFile.Size = New System.Drawing.Size(272, 19)
        Me.TextBox_LogFile.TabIndex = 1
        Me.TextBox_LogFile.Text = "log.txt"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(144, 16)
        Me.Label3.Text = "読上げコマンド"
        '
        'TextBox_Command
        '
        Me.TextBox_Command.Location = New System.Drawing.Point(160, 56)
        Me.TextBox_Command.Name = "TextBox_Command"
        Me.TextBox_Command.Size = New System.Drawing.Size(272, 19)
        Me.TextBox_Command.TabIndex = 2
        Me.TextBox_Command.Text = ""
        '
        'CBTime_onoff
        '
        Me.CBTime_onoff.Location = New System.Drawing.Point(8, 80)
        Me.CBTime_onoff.Name = "CBTime_onoff"
        Me.CBTime_onoff.Size = New System.Drawing.Size(144, 16)
        Me.CBTime_onoff.TabIndex = 3
        Me.CBTime_onoff.Text = "時刻を読む"
        '
        'CheckBox_InyouReadOnOff
        '
        Me.CheckBox_InyouReadOnOff.Location = New System.Drawing.Point(160, 80)
        Me.CheckBox_InyouReadOnOff.Name = "CheckBox_InyouReadOnOff"
        Me.CheckBox_InyouReadOnOff.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox_InyouReadOnOff.TabIndex = 4
        Me.CheckBox_InyouReadOnOff.Text = "引用を読む"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 16)
        Me.Label4.Text = "最初に一度読む文"
        '
        'TextBox_BefRead2
        '
        Me.TextBox_BefRead2.Location = New System.Drawing.Point(160, 104)
        Me.TextBox_BefRead2.Name = "TextBox_BefRead2"
        Me.TextBox_BefRead2.Size = New System.Drawing.Size(272, 19)
        Me.TextBox_BefRead2.TabIndex = 5
        Me.TextBox_BefRead2.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 16)
        Me.Label5.Text = "レス前(&&N番号 &&R残り)"
        '
        'TextBox_BefRead
        '
        Me.TextBox_BefRead.Location = New System.Drawing.Point(160, 128)
        Me.TextBox_BefRead.Name = "TextBox_BefRead"
        Me.TextBox_BefRead.Size = New System.Drawing.Size(272, 19)
        Me.TextBox_BefRead.TabIndex = 6
        Me.TextBox_BefRead.Text = "レス&N、"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 16)
        Me.Label6.Text = "レス後"
        '
        'TextBox_AftRead
        '
        Me.TextBox_AftRead.Location = New System.Drawing.Point(160, 152)
        Me.TextBox_AftRead.Name = "TextBox_AftRead"
        Me.TextBox_AftRead.Size = New System.Drawing.Size(272, 19)
        Me.TextBox_AftRead.TabIndex = 7
        Me.TextBox_AftRead.Text = "。"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(144, 16)
        Me.Label7.Text = "引用の読み"
        '
        'TextBox_DainariRead
        '
        Me.TextBox_DainariRead.Location = New System.Drawing.Point(160, 176)
        Me.TextBox_DainariRead.Name = "TextBox_DainariRead"
        Me.TextBox_DainariRead.Size = New System.Drawing.Size(272, 19)
        Me.TextBox_DainariRead.TabIndex = 8
        Me.TextBox_DainariRead.Text = "引用"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 200)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(144, 16)
        Me.Label8.Text = "画像ありの読み"
        '
        'TextBox_ImgRead
        '
        Me.TextBox_ImgRead.Location = New System.Drawing.Point(160, 200)
        Me.TextBox_ImgRead.Name = "TextBox_ImgRead"
        Me.TextBox_ImgRead.Size = New System.Drawing.Size(272, 19)
        Me.TextBox_ImgRead.TabIndex = 9
        Me.TextBox_ImgRead.Text = "画像あり、"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 224)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(144, 16)
        Me.Label9.Text = "読む最大文字数(0で全部)"
        '
        'Textbox_ResLesBit
        '
        Me.Textbox_ResLesBit.Location = New System.Drawing.Point(160, 224)
        Me.Textbox_ResLesBit.Name = "Textbox_ResLesBit"
        Me.Textbox_ResLesBit.Size = New System.Drawing.Size(56, 19)
        Me.Textbox_ResLesBit.TabIndex = 10
        Me.Textbox_ResLesBit.Text = "100"
        Me.Textbox_ResLesBit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 248)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(144, 16)
        Me.Label10.Text = "省略したときの読み"
        '
        'TextBox_ResLesRead
        '
        Me.TextBox_ResLesRead.Location = New System.Drawing.Point(160, 248)
        Me.TextBox_ResLesRead.Name = "TextBox_ResLesRead"
        Me.TextBox_ResLesRead.Size = New System.Drawing.Size(272, 19)
        Me.TextBox_ResLesRead.TabIndex = 11
        Me.TextBox_ResLesRead.Text = "以下略"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 272)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(144, 16)
        Me.Label11.Text = "レスがないときの読み"
        '
        'TextBox_ResRes
        '
        Me.TextBox_ResRes.Location = New System.Drawing.Point(160, 272)
        Me.TextBox_ResRes.Name = "TextBox_ResRes"
        Me.TextBox_ResRes.Size = New System.Drawing.Size(272, 19)
        Me.TextBox_ResRes.TabIndex = 12
        Me.TextBox_ResRes.Text = "新しいレスはありません"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton_bunki0)
        Me.GroupBox1.Controls.Add(Me.RadioButton_bunki1)
        Me.GroupBox1.Controls.Add(Me.RadioButton_bunki2)
        Me.GroupBox1.Controls.Add(Me.Textbox_ResWaitA)
        Me.GroupBox1.Controls.Add(Me.TextBox_ResWaitB)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 296)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(424, 48)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "レス間の間"
        '
        'RadioButton_bunki0
        '
        Me.RadioButton_bunki0.Checked = True
        Me.RadioButton_bunki0.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton_bunki0.Name = "RadioButton_bunki0"
        Me.RadioButton_bunki0.Size = New System.Drawing.Size(64, 16)
        Me.RadioButton_bunki0.TabIndex = 0
        Me.RadioButton_bunki0.TabStop = True
        Me.RadioButton_bunki0.Text = "なし"
        '
        'RadioButton_bunki1
        '
        Me.RadioButton_bunki1.Location = New System.Drawing.Point(88, 20)
        Me.RadioButton_bunki1.Name = "RadioButton_bunki1"
        Me.RadioButton_bunki1.Size = New System.Drawing.Size(64, 16)
        Me.RadioButton_bunki1.TabIndex = 1
        Me.RadioButton_bunki1.Text = "一定"
        '
        'Textbox_ResWaitA
        '
        Me.Textbox_ResWaitA.Location = New System.Drawing.Point(152, 18)
        Me.Textbox_ResWaitA.Name = "Textbox_ResWaitA"
        Me.Textbox_ResWaitA.Size = New System.Drawing.Size(48, 19)
        Me.Textbox_ResWaitA.TabIndex = 2
        Me.Textbox_ResWaitA.Text = "1000"
        Me.Textbox_ResWaitA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RadioButton_bunki2
        '
        Me.RadioButton_bunki2.Location = New System.Drawing.Point(224, 20)
        Me.RadioButton_bunki2.Name = "RadioButton_bunki2"
        Me.RadioButton_bunki2.Size = New System.Drawing.Size(96, 16)
        Me.RadioButton_bunki2.TabIndex = 3
        Me.RadioButton_bunki2.Text = "文字数比例"
        '
        'TextBox_ResWaitB
        '
        Me.TextBox_ResWaitB.Location = New System.Drawing.Point(320, 18)
        Me.TextBox_ResWaitB.Name = "TextBox_ResWaitB"
        Me.TextBox_ResWaitB.Size = New System.Drawing.Size(48, 19)
        Me.TextBox_ResWaitB.TabIndex = 4
        Me.TextBox_ResWaitB.Text = "5"
        Me.TextBox_ResWaitB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button_log
        '
        Me.Button_log.Location = New System.Drawing.Point(8, 352)
        Me.Button_log.Name = "Button_log"
        Me.Button_log.Size = New System.Drawing.Size(72, 24)
        Me.Button_log.TabIndex = 14
        Me.Button_log.Text = "履歴"
        '
        'Button_jimaku
        '
        Me.Button_jimaku.Location = New System.Drawing.Point(88, 352)
        Me.Button_jimaku.Name = "Button_jimaku"
        Me.Button_jimaku.Size = New System.Drawing.Size(72, 24)
        Me.Button_jimaku.TabIndex = 15
        Me.Button_jimaku.Text = "字幕"
        '
        'FormMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(440, 384)
        Me.Controls.Add(Me.Button_jimaku)
        Me.Controls.Add(Me.Button_log)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TextBox_ResRes)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBox_ResLesRead)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Textbox_ResLesBit)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBox_ImgRead)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBox_DainariRead)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBox_AftRead)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox_BefRead)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox_BefRead2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CheckBox_InyouReadOnOff)
        Me.Controls.Add(Me.CBTime_onoff)
        Me.Controls.Add(Me.TextBox_Command)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox_LogFile)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox_LogDir)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormMain"
        Me.Text = "TwF"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
