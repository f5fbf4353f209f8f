' Handles the study slots in this part of the form: a save button for slot 7, and for slots 8 to
' 10 a start button, a countdown timer and a save button each. A start button steps through states
' read from its own caption and loads the slot's entry of the shared jikan array with a number of
' seconds. The matching timer counts that entry down, hides the question and answer while time
' remains, and on expiry reveals the question, restores the window and plays the sound named in
' setting.ini. Each save handler appends the question to List.ini, writes a card file named after
' it, and increments the shared kazu counter. All file access reuses file number 1, so each
' handler closes it before the next open.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "7問目・8問目"
    ''' <summary>
    ''' Saves slot 7 as a card. Checks run in order (empty, forbidden characters, existing file), so
    ''' nothing is written unless all three pass.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If MT7.Text <> "" Then
            Dim mondai As String
            mondai = MT7.Text
            ' The question becomes a file name, so any character from kinsimoji rejects it;
            ' IndexOfAny gives -1 when none occur.
            If mondai.IndexOfAny(kinsimoji) >= 0 Then
                MessageBox.Show("問題に使えない文字が含まれています", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf System.IO.File.Exists(Environment.CurrentDirectory & "\データ\" & mondai & ".ini") = False Then
                Dim result As Object = MsgBox("単語カードに追加します。よろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "確認")
                ' Only Yes writes anything. No leaves both List.ini and the card file untouched,
                ' and the text stays in the boxes.
                If result = MsgBoxResult.Yes Then
                    '新規保存のため追記
                    FileOpen(1, Environment.CurrentDirectory & "\データ\List.ini", OpenMode.Append)

                    'テキストを出力
                    WriteLine(1, MT7.Text)

                    'ファイルを閉じる
                    FileClose(1)

                    ' Opening in Append creates the file, so the Kill below always finds one to
                    ' delete instead of raising an error; the reopen then starts from an empty
                    ' file.
                    FileOpen(1, Environment.CurrentDirectory & "\データ\" & mondai & ".ini", OpenMode.Append)
                    FileClose(1)
                    Kill(Environment.CurrentDirectory & "\データ\" & mondai & ".ini")
                    FileOpen(1, Environment.CurrentDirectory & "\データ\" & mondai & ".ini", OpenMode.Append)
                    ' The card's first value is a day number counted from this fixed date.
                    Dim day As Date = "2009/1/1"
                    ' DateDiff counts day boundaries up to the date in k.Value, and the +1 makes
                    ' the base date itself day 1. For example, 2009/1/10 gives 9, then 10.
                    Dim dates As Long = DateDiff(DateInterval.Day, day, k.Value)
                    dates += 1
                    ' WriteLine ends each record with a line break and quotes strings but not
                    ' numbers, so the card holds five lines: day number, label, answer, the mark,
                    ' and 1.
                    WriteLine(1, dates)
                    WriteLine(1, "1日前")
                    WriteLine(1, KT7.Text)
                    WriteLine(1, "●")
                    WriteLine(1, 1)
                    'ファイルを閉じる
                    FileClose(1)
                    ' Clearing the boxes and incrementing kazu happen only after both files are
                    ' closed, so the count shown in Lkazu tracks saved cards.
                    MT7.Text = ""
                    KT7.Text = ""
                    kazu += 1
                    Lkazu.Text = kazu
                End If
            Else
                ' The same question already has a card file, so nothing is overwritten.
                MessageBox.Show("同じ名前の項目が存在します", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("文書を入力してください", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
    ''' <summary>
    ''' Three states keyed on the caption: 暗記スタート starts the countdown, 問題表示 lets the user reveal
    ''' the question early, and the last branch resets the slot.
    ''' </summary>
    Private Sub start8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles start8.Click
        ' And evaluates both sides. Starting needs both an idle timer and the start caption, so a
        ' second click cannot restart a running countdown.
        If (Not Timer8.Enabled) And (start8.Text = "暗記スタート") Then
            ' The spinner value is minutes. For example, 5 loads 300 seconds into jikan(8).
            jikan(8) = hun8.Value * 60
            start8.Text = "問題表示"
            Lnokori8.ForeColor = Color.Black
            Timer8.Start()
        ElseIf start8.Text = "問題表示" And M8.Visible = False Then
            ' Revealing early stops the timer, so the expiry alarm never fires for this run.
            M8.Visible = True
            MT8.Visible = True
            start8.Text = "答え表示"
            Timer8.Stop()
        ElseIf M8.Visible = True Then
            ' This branch also handles a click after expiry. Timer8_Tick makes M8 visible but
            ' leaves the caption at 問題表示, so the second branch fails and one click resets the
            ' slot, skipping 答え表示.
            start8.Text = "暗記スタート"
            Timer8.Stop()
            K8.Visible = True
            KT8.Visible = True
            Lnokori8.Visible = False
            M8.Visible = True
            MT8.Visible = True
            ' Stops a background alarm started at expiry.
            My.Computer.Audio.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Decrements before testing, so the first tick after loading 300 shows 299. The controls are
    ''' hidden again on every tick while time remains.
    ''' </summary>
    Private Sub Timer8_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer8.Tick
        jikan(8) += -1
        If jikan(8) >= 0 Then
            K8.Visible = False
            KT8.Visible = False
            Lnokori8.Visible = True
            M8.Visible = False
            MT8.Visible = False
            ' The TimeSpan holds exactly jikan(8) seconds, so 3725 shows 1時間2分5秒. Hours is the hour
            ' component only, so 24 hours or more loses the whole days.
            Dim SpanTime As TimeSpan = TimeSpan.FromSeconds(jikan(8))
            Lnokori8.Text = "残り：" & SpanTime.Hours & "時間" & SpanTime.Minutes & "分" & SpanTime.Seconds & "秒"
        End If
        ' Only the single tick that reaches exactly -1 runs the alarm. The timer keeps ticking
        ' below -1 until the start button stops it, and neither branch fires then.
        If jikan(8) = -1 Then
            M8.Visible = True
            MT8.Visible = True
            Lnokori8.ForeColor = Color.Red
            ' Scrolling and restoring the window bring the expired slot into view.
            Panel1.ScrollControlIntoView(Lnokori8)
            If WindowState <> FormWindowState.Normal Then
                WindowState = FormWindowState.Normal
            End If
            ' The Append open and close create setting.ini if it is missing, so the Input open
            ' that follows does not fail.
            FileOpen(1, Environment.CurrentDirectory & "\データ\setting.ini", OpenMode.Append)
            FileClose(1)
            FileOpen(1, Environment.CurrentDirectory & "\データ\setting.ini", OpenMode.Input)
            ' Finally closes file 1 even when Play refuses the sound file.
            Try
                ' An empty setting.ini falls back to the system asterisk sound.
                If Not EOF(1) Then
                    Dim file As String
                    ' Input reads the first field of setting.ini as the sound file path.
                    Input(1, file)
                    If System.IO.File.Exists(file) Then
                        ' Background play returns at once. The sound keeps playing until the start
                        ' button's reset branch calls Audio.Stop.
                        My.Computer.Audio.Play(file, AudioPlayMode.Background)
                    Else
                        ' A path that no longer exists also falls back to the asterisk.
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
                    End If
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
                End If
            Finally
                FileClose(1)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Saves slot 8 as a card, with the same checks, file layout and counter update as
    ''' Button4_Click.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If MT8.Text <> "" Then
            Dim mondai As String
            mondai = MT8.Text
            If mondai.IndexOfAny(kinsimoji) >= 0 Then
                MessageBox.Show("問題に使えない文字が含まれています", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf System.IO.File.Exists(Environment.CurrentDirectory & "\データ\" & mondai & ".ini") = False Then
                Dim result As Object = MsgBox("単語カードに追加します。よろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "確認")
                If result = MsgBoxResult.Yes Then
                    '新規保存のため追記
                    FileOpen(1, Environment.CurrentDirectory & "\データ\List.ini", OpenMode.Append)

                    'テキストを出力
                    WriteLine(1, MT8.Text)

                    'ファイルを閉じる
                    FileClose(1)

                    ' Creating and then deleting the file makes Kill safe to call, so the reopened
                    ' card starts empty.
                    FileOpen(1, Environment.CurrentDirectory & "\データ\" & mondai & ".ini", OpenMode.Append)
                    FileClose(1)
                    Kill(Environment.CurrentDirectory & "\データ\" & mondai & ".ini")
                    FileOpen(1, Environment.CurrentDirectory & "\データ\" & mondai & ".ini", OpenMode.Append)
                    Dim day As Date = "2009/1/1"
                    ' Same day numbering as slot 7: days since 2009/1/1 plus one.
                    Dim dates As Long = DateDiff(DateInterval.Day, day, k.Value)
                    dates += 1
                    WriteLine(1, dates)
                    ' Every save handler writes this same 1日前 label, whichever slot it belongs
                    ' to.
                    WriteLine(1, "1日前")
                    WriteLine(1, KT8.Text)
                    WriteLine(1, "●")
                    WriteLine(1, 1)
                    'ファイルを閉じる
                    FileClose(1)
                    ' Clears slot 8 only after both files are closed.
                    MT8.Text = ""
                    KT8.Text = ""
                    kazu += 1
                    Lkazu.Text = kazu
                End If
            Else
                MessageBox.Show("同じ名前の項目が存在します", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("文書を入力してください", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
#End Region
#Region "９問目"
    ''' <summary>
    ''' Same three-state cycle as start8, for slot 9.
    ''' </summary>
    Private Sub start9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles start9.Click
        ' Starting again needs Timer9 idle, so clicks while the countdown runs never reload
        ' jikan(9).
        If (Not Timer9.Enabled) And (start9.Text = "暗記スタート") Then
            jikan(9) = hun9.Value * 60
            start9.Text = "問題表示"
            Lnokori9.ForeColor = Color.Black
            Timer9.Start()
        ElseIf start9.Text = "問題表示" And M9.Visible = False Then
            M9.Visible = True
            MT9.Visible = True
            start9.Text = "答え表示"
            Timer9.Stop()
        ElseIf M9.Visible = True Then
            start9.Text = "暗記スタート"
            Timer9.Stop()
            k9.Visible = True
            KT9.Visible = True
            Lnokori9.Visible = False
            M9.Visible = True
            MT9.Visible = True
            My.Computer.Audio.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Counts jikan(9) down once per tick and keeps the question and answer hidden while it is 0 or
    ''' more.
    ''' </summary>
    Private Sub Timer9_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer9.Tick
        jikan(9) += -1
        If jikan(9) >= 0 Then
            k9.Visible = False
            KT9.Visible = False
            Lnokori9.Visible = True
            M9.Visible = False
            MT9.Visible = False
            Dim SpanTime As TimeSpan = TimeSpan.FromSeconds(jikan(9))
            Lnokori9.Text = "残り：" & SpanTime.Hours & "時間" & SpanTime.Minutes & "分" & SpanTime.Seconds & "秒"
        End If
        ' Reached on one tick only, so the alarm, the red label and the window restore happen once
        ' per countdown.
        If jikan(9) = -1 Then
            M9.Visible = True
            MT9.Visible = True
            Lnokori9.ForeColor = Color.Red
            Panel1.ScrollControlIntoView(Lnokori9)
            If WindowState <> FormWindowState.Normal Then
                WindowState = FormWindowState.Normal
            End If
            ' Creating setting.ini first keeps the Input open below from failing on a fresh data
            ' folder.
            FileOpen(1, Environment.CurrentDirectory & "\データ\setting.ini", OpenMode.Append)
            FileClose(1)
            FileOpen(1, Environment.CurrentDirectory & "\データ\setting.ini", OpenMode.Input)
            ' Finally closes file 1 even when Play refuses the sound file.
            Try
                ' With no path in setting.ini, or a path that no longer exists, the asterisk sound
                ' plays instead.
                If Not EOF(1) Then
                    Dim file As String
                    Input(1, file)
                    If System.IO.File.Exists(file) Then
                        My.Computer.Audio.Play(file, AudioPlayMode.Background)
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
                    End If
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
                End If
            Finally
                FileClose(1)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Saves slot 9 as a card, following the same steps as the slot 7 and slot 8 handlers.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If MT9.Text <> "" Then
            Dim mondai As String
            mondai = MT9.Text
            If mondai.IndexOfAny(kinsimoji) >= 0 Then
                MessageBox.Show("問題に使えない文字が含まれています", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf System.IO.File.Exists(Environment.CurrentDirectory & "\データ\" & mondai & ".ini") = False Then
                Dim result As Object = MsgBox("単語カードに追加します。よろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "確認")
                If result = MsgBoxResult.Yes Then
                    '新規保存のため追記
                    FileOpen(1, Environment.CurrentDirectory & "\データ\List.ini", OpenMode.Append)

                    'テキストを出力
                    WriteLine(1, MT9.Text)

                    'ファイルを閉じる
                    FileClose(1)

                    FileOpen(1, Environment.CurrentDirectory & "\データ\" & mondai & ".ini", OpenMode.Append)
                    FileClose(1)
                    ' The Append open just before guarantees a file exists for Kill, leaving an
                    ' empty card to write.
                    Kill(Environment.CurrentDirectory & "\データ\" & mondai & ".ini")
                    FileOpen(1, Environment.CurrentDirectory & "\データ\" & mondai & ".ini", OpenMode.Append)
                    Dim day As Date = "2009/1/1"
                    ' The day number is counted from 2009/1/1, with that date as day 1.
                    Dim dates As Long = DateDiff(DateInterval.Day, day, k.Value)
                    dates += 1
                    WriteLine(1, dates)
                    WriteLine(1, "1日前")
                    WriteLine(1, KT9.Text)
                    WriteLine(1, "●")
                    WriteLine(1, 1)
                    'ファイルを閉じる
                    FileClose(1)
                    MT9.Text = ""
                    KT9.Text = ""
                    ' Incremented only after a confirmed save, never on a rejection or a No
                    ' answer.
                    kazu += 1
                    Lkazu.Text = kazu
                End If
            Else
                MessageBox.Show("同じ名前の項目が存在します", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("文書を入力してください", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
#End Region
#Region "10問目"
    ''' <summary>
    ''' Same three-state cycle as start8, for slot 10.
    ''' </summary>
    Private Sub start10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles start10.Click
        ' The same idle-timer and caption test as slots 8 and 9 guards the start. hun10 supplies
        ' the minutes.
        If (Not Timer10.Enabled) And (start10.Text = "暗記スタート") Then
            jikan(10) = hun10.Value * 60
            start10.Text = "問題表示"
            Lnokori10.ForeColor = Color.Black
            Timer10.Start()
        ElseIf start10.Text = "問題表示" And M10.Visible = False Then
            M10.Visible = True
            MT10.Visible = True
            start10.Text = "答え表示"
            Timer10.Stop()
        ElseIf M10.Visible = True Then
            start10.Text = "暗記スタート"
            Timer10.Stop()
            K10.Visible = True
            KT10.Visible = True
            Lnokori10.Visible = False
            M10.Visible = True
            MT10.Visible = True
            My.Computer.Audio.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Same countdown as Timer8_Tick: the seconds in jikan(10) are shown as hours, minutes and
    ''' seconds.
    ''' </summary>
    Private Sub Timer10_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer10.Tick
        jikan(10) += -1
        If jikan(10) >= 0 Then
            K10.Visible = False
            KT10.Visible = False
            Lnokori10.Visible = True
            M10.Visible = False
            MT10.Visible = False
            Dim SpanTime As TimeSpan = TimeSpan.FromSeconds(jikan(10))
            Lnokori10.Text = "残り：" & SpanTime.Hours & "時間" & SpanTime.Minutes & "分" & SpanTime.Seconds & "秒"
        End If
        ' Only the tick that reaches -1 raises the alarm. The timer keeps running until start10
        ' stops it.
        If jikan(10) = -1 Then
            M10.Visible = True
            MT10.Visible = True
            Lnokori10.ForeColor = Color.Red
            Panel1.ScrollControlIntoView(Lnokori10)
            If WindowState <> FormWindowState.Normal Then
                WindowState = FormWindowState.Normal
            End If
            FileOpen(1, Environment.CurrentDirectory & "\データ\setting.ini", OpenMode.Append)
            FileClose(1)
            FileOpen(1, Environment.CurrentDirectory & "\データ\setting.ini", OpenMode.Input)
            ' Finally closes file 1 even when Play refuses the sound file.
            Try
                ' The first field of setting.ini names the alarm sound. If it is empty or the file
                ' is missing, the system asterisk plays.
                If Not EOF(1) Then
                    Dim file As String
                    Input(1, file)
                    If System.IO.File.Exists(file) Then
                        My.Computer.Audio.Play(file, AudioPlayMode.Background)
                    Else
                        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
                    End If
                Else
                    My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
                End If
            Finally
                FileClose(1)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Saves slot 10 as a card. The question text becomes the file name, so forbidden characters
    ''' and existing names are rejected before anything is written.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If MT10.Text <> "" Then
            Dim mondai As String
            mondai = MT10.Text
            If mondai.IndexOfAny(kinsimoji) >= 0 Then
                MessageBox.Show("問題に使えない文字が含まれています", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf System.IO.File.Exists(Environment.CurrentDirectory & "\データ\" & mondai & ".ini") = False Then
                Dim result As Object = MsgBox("単語カードに追加します。よろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "確認")
                If result = MsgBoxResult.Yes Then
                    '新規保存のため追記
                    FileOpen(1, Environment.CurrentDirectory & "\データ\List.ini", OpenMode.Append)

                    'テキストを出力
                    WriteLine(1, MT10.Text)

                    'ファイルを閉じる
                    FileClose(1)

                    FileOpen(1, Environment.CurrentDirectory & "\データ\" & mondai & ".ini", OpenMode.Append)
                    FileClose(1)
                    Kill(Environment.CurrentDirectory & "\データ\" & mondai & ".ini")
                    FileOpen(1, Environment.CurrentDirectory & "\データ\" & mondai & ".ini", OpenMode.Append)
                    Dim day As Date = "2009/1/1"
                    ' Days since 2009/1/1 plus one. For example, a date of 2009/1/2 in k.Value
                    ' gives 2.
                    Dim dates As Long = DateDiff(DateInterval.Day, day, k.Value)
                    dates += 1
                    WriteLine(1, dates)
                    WriteLine(1, "1日前")
                    WriteLine(1, KT10.Text)
                    WriteLine(1, "●")
                    WriteLine(1, 1)
                    'ファイルを閉じる
                    FileClose(1)
                    ' The boxes are cleared and kazu is incremented only after a confirmed save.
                    MT10.Text = ""
                    KT10.Text = ""
                    kazu += 1
                    Lkazu.Text = kazu
                End If
            Else
                MessageBox.Show("同じ名前の項目が存在します", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("文書を入力してください", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
#End Region
End Class
