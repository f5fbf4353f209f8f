Partial Public Class Form1
    Inherits System.Windows.Forms.Form

	Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        ' An empty question is refused before any file is touched.
        If MT5.Text <> "" Then
            Dim mondai As String = MT5.Text
            ' The question text becomes part of a file path, so any character in kinsimoji is
            ' rejected before a path is built.
            If mondai.IndexOfAny(kinsimoji) >= 0 Then
                MessageBox.Show("問題に使えない文字が含まれています", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf System.IO.File.Exists(CurDir() & "\データ\" & mondai & ".ini") = False Then
                Dim henji As Object = MsgBox("単語カードに追加します。よろしいですか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
                If henji = MsgBoxResult.Yes Then
                    ' The name goes into List.ini before its card file is written;
                    ' Button18_Click expects every listed name to have one.
                    FileOpen(1, CurDir() & "\データ\List.ini", OpenMode.Append)
                    WriteLine(1, MT5.Text)
                    FileClose(1)
                    ' Opening in Append creates the file and Kill then deletes it, so the next
                    ' Append open always starts from an empty file.
                    FileOpen(1, CurDir() & "\データ\" & mondai & ".ini", OpenMode.Append)
                    FileClose(1)
                    Kill(CurDir() & "\データ\" & mondai & ".ini")
                    FileOpen(1, CurDir() & "\データ\" & mondai & ".ini", OpenMode.Append)
                    Dim dateA As Date = "2009/1/1"
                    ' The first value is the number of days from the fixed base date to the date
                    ' picked in k, plus one: picking the day after the base date gives a DateDiff
                    ' of 1, so nissuu is 2.
                    Dim nissuu As Long = DateDiff(DateInterval.Day, dateA, k.Value)
                    nissuu = nissuu + 1
                    ' Card file layout: day number, "1日前", answer text, "●", 1. The first value
                    ' must stay numeric because the rebuild in Button18_Click reads it as a Long
                    ' and treats -1 as deleted.
                    WriteLine(1, nissuu)
                    WriteLine(1, "1日前")
                    WriteLine(1, KT5.Text)
                    WriteLine(1, "●")
                    WriteLine(1, 1)
                    FileClose(1)
                    ' The slot is cleared only after a card is written, so a refused or cancelled
                    ' add keeps the typed text.
                    MT5.Text = ""
                    KT5.Text = ""
                    kazu = kazu + 1
                    Lkazu.Text = kazu
                End If
            Else
                ' A card file with this name already exists, so the card is refused and nothing is
                ' written.
                MessageBox.Show("同じ名前の項目が存在します", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End If
        Else
            MessageBox.Show("文書を入力してください", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
	End Sub

	Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' annzenn stays 1 for the whole handler. Every exit, including no selection and the No
        ' answer, passes through owari, where it is reset to 0.
        annzenn = 1
        ' With no selection SelectedItem is Nothing, which Visual Basic treats as equal to "", so
        ' this also catches the no-selection case.
        If ListBox1.SelectedItem = "" Then MsgBox("項目を選択してください", MsgBoxStyle.Exclamation, "注意") : GoTo owari
        Dim x = MsgBox("選択している項目を一旦削除し、問題に移動します。よろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "削除")
        If x = MsgBoxResult.Yes Then
            ' be becomes 1 only when no slot is free. In that case the card and its file are left
            ' unchanged.
            Dim be As Integer = 0
            Dim kmoti As String = ListBox1.SelectedItem
            ' Slots are tried in order and the first empty one receives the card name and the
            ' answer shown in Rkotae. MT1 is tried whatever Me.a is, and MT2 to MT10 only when
            ' Me.a = 1. For example, with MT1 and MT2 filled and a = 1, the card goes to MT3.
            If MT1.Text = "" Then MT1.Text = kmoti : KT1.Text = Rkotae.Text : Panel1.ScrollControlIntoView(MT1) : GoTo idougo
            If MT2.Text = "" And Me.a = 1 Then MT2.Text = kmoti : KT2.Text = Rkotae.Text : Panel1.ScrollControlIntoView(MT2) : GoTo idougo
            If MT3.Text = "" And Me.a = 1 Then MT3.Text = kmoti : KT3.Text = Rkotae.Text : Panel1.ScrollControlIntoView(MT3) : GoTo idougo
            If MT4.Text = "" And Me.a = 1 Then MT4.Text = kmoti : KT4.Text = Rkotae.Text : Panel1.ScrollControlIntoView(MT4) : GoTo idougo
            If MT5.Text = "" And Me.a = 1 Then MT5.Text = kmoti : KT5.Text = Rkotae.Text : Panel1.ScrollControlIntoView(MT5) : GoTo idougo
            If MT6.Text = "" And Me.a = 1 Then MT6.Text = kmoti : KT6.Text = Rkotae.Text : Panel1.ScrollControlIntoView(MT6) : GoTo idougo
            If MT7.Text = "" And Me.a = 1 Then MT7.Text = kmoti : KT7.Text = Rkotae.Text : Panel1.ScrollControlIntoView(MT7) : GoTo idougo
            If MT8.Text = "" And Me.a = 1 Then MT8.Text = kmoti : KT8.Text = Rkotae.Text : Panel1.ScrollControlIntoView(MT8) : GoTo idougo
            If MT9.Text = "" And Me.a = 1 Then MT9.Text = kmoti : KT9.Text = Rkotae.Text : Panel1.ScrollControlIntoView(MT9) : GoTo idougo
            If MT10.Text = "" And Me.a = 1 Then MT10.Text = kmoti : KT10.Text = Rkotae.Text : Panel1.ScrollControlIntoView(MT10) : GoTo idougo
            MsgBox("問題に移動できるスペースがありません", MsgBoxStyle.Critical, "警告") : be = 1
idougo:     If be = 0 Then
                matigai()
                Cursor = Cursors.WaitCursor()
                ' The card file is replaced by the single value -1, which marks it as deleted. The
                ' rebuild below then drops it from List.ini and deletes the file.
                Kill(CurDir() & "\データ\" & kmoti & ".ini")
                FileOpen(1, CurDir() & "\データ\" & kmoti & ".ini", OpenMode.Append)
                Dim aa As Long = -1
                Write(1, aa)
                FileClose(1)
                ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
                Rkotae.Text = ""
                zennkai.Text = ""
                hosi.Text = ""
                ' Both counters drop by one along with the removed list entry.
                kazu = kazu - 1
                Lkazu.Text = kazu
                kyounokazu = kyounokazu - 1
                Lkyou.Text = kyounokazu
                Dim tmp As String
                Dim hukusyuubi As Long
                ' Rebuilds the list: each name in List.ini is read, and then the first value of
                ' that card's file.
                FileOpen(1, CurDir() & "\データ\" & "\List.ini", OpenMode.Input)
                Do Until EOF(1)
                    Input(1, tmp)
                    FileOpen(2, CurDir() & "\データ\" & tmp & ".ini", OpenMode.Input)
                    Input(2, hukusyuubi)
                    FileClose(2)
                    ' Surviving names are appended to List2.ini in their original order, and
                    ' marked cards have their file deleted. For example, with A, B, C listed and B
                    ' just marked, List2.ini gets A and C, and B.ini is removed.
                    If hukusyuubi <> -1 Then
                        FileOpen(3, CurDir() & "\データ\" & "\List2.ini", OpenMode.Append)
                        WriteLine(3, tmp)
                        FileClose(3)
                    Else
                        Kill(CurDir() & "\データ\" & tmp & ".ini")
                    End If
                Loop
                FileClose(1)
                ' This creates List2.ini even when no card survived, so the Rename below always
                ' has a source file.
                FileOpen(1, CurDir() & "\データ\" & "\List2.ini", OpenMode.Append)
                FileClose(1)
                ' List.ini is deleted first because Rename fails when the target name already
                ' exists.
                Kill(CurDir() & "\データ\" & "\List.ini")
                Rename(CurDir() & "\データ\" & "\List2.ini", CurDir() & "\データ\" & "\List.ini")
                Cursor = Cursors.Default()
            End If
        End If
owari: annzenn = 0
    End Sub

	Private Sub ライセンスキー入力ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ライセンスキー入力ToolStripMenuItem.Click
		Form2.ShowDialog()
	End Sub

	Private Sub アラームToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles アラームToolStripMenuItem.Click
        ' The chosen sound becomes the first value of setting.ini, which every TimerN_Tick reads.
        If op.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Output mode truncates the file, so only the latest chosen sound path is kept.
            FileOpen(1, CurDir() & "\データ\setting.ini", OpenMode.Output)
            WriteLine(1, op.FileName)
            FileClose(1)
        End If
	End Sub

	Private Sub 均等化ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 均等化ToolStripMenuItem.Click
		Dialog1.ShowDialog()
	End Sub

	Private Sub start6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles start6.Click
        ' The caption selects one of three states. On start, the minutes in hun6 times 60 go into
        ' jikan(5): 2 minutes gives 120.
        If Timer6.Enabled = False And start6.Text = "暗記スタート" Then
            jikan(5) = hun6.Value * 60
            start6.Text = "問題表示"
            Lnokori6.ForeColor = Color.Black
            Timer6.Start()
        ElseIf start6.Text = "問題表示" And M6.Visible = False Then
            M6.Visible = True
            MT6.Visible = True
            start6.Text = "答え表示"
            Timer6.Stop()
        ElseIf M6.Visible = True Then
            start6.Text = "暗記スタート"
            Timer6.Stop()
            K6.Visible = True
            KT6.Visible = True
            Lnokori6.Visible = False
            M6.Visible = True
            MT6.Visible = True
            My.Computer.Audio.Stop()
        End If
	End Sub

	Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick
        ' The value drops before it is shown, so the first tick after starting 2 minutes shows
        ' 119.
        jikan(5) = jikan(5) - 1
        If jikan(5) >= 0 Then
            K6.Visible = False
            KT6.Visible = False
            Lnokori6.Visible = True
            M6.Visible = False
            MT6.Visible = False
            ' The remaining count is split into hours, minutes and seconds: 3725 shows as 1時間2分5秒.
            Dim span As TimeSpan = TimeSpan.FromSeconds(jikan(5))
            Lnokori6.Text = "残り：" & span.Hours & "時間" & span.Minutes & "分" & span.Seconds & "秒"
        End If
        ' Only the exact value -1 fires the alarm, so it fires once. The timer keeps ticking, and
        ' values below -1 match neither branch.
        If jikan(5) = -1 Then
            M6.Visible = True
            MT6.Visible = True
            Lnokori6.ForeColor = Color.Red
            Panel1.ScrollControlIntoView(Lnokori6)
            If WindowState <> FormWindowState.Normal Then WindowState = FormWindowState.Normal
            ' Opening in Append creates setting.ini if it is missing, so the Input open below does
            ' not fail.
            FileOpen(1, CurDir() & "\データ\" & "setting.ini", OpenMode.Append)
            FileClose(1)
            Dim file As String
            FileOpen(1, CurDir() & "\データ\" & "setting.ini", OpenMode.Input)
            ' Finally closes file 1 even when Play refuses the sound file.
            Try
                ' An empty setting.ini, or a saved path whose file no longer exists, falls back to
                ' the Asterisk system sound.
                If EOF(1) = False Then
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

	Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Same steps as Button22_Click, but for slot 6: MT6 is the question and KT6 the answer.
        If MT6.Text <> "" Then
            Dim mondai As String = MT6.Text
            If mondai.IndexOfAny(kinsimoji) >= 0 Then
                MessageBox.Show("問題に使えない文字が含まれています", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf System.IO.File.Exists(CurDir() & "\データ\" & mondai & ".ini") = False Then
                Dim henji As Object = MsgBox("単語カードに追加します。よろしいですか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
                If henji = MsgBoxResult.Yes Then
                    FileOpen(1, CurDir() & "\データ\List.ini", OpenMode.Append)
                    WriteLine(1, MT6.Text)
                    FileClose(1)
                    ' The create-then-Kill pair guarantees that the card file is written from
                    ' empty.
                    FileOpen(1, CurDir() & "\データ\" & mondai & ".ini", OpenMode.Append)
                    FileClose(1)
                    Kill(CurDir() & "\データ\" & mondai & ".ini")
                    FileOpen(1, CurDir() & "\データ\" & mondai & ".ini", OpenMode.Append)
                    Dim dateA As Date = "2009/1/1"
                    ' Day number as in Button22_Click: days from the base date to k, plus one.
                    Dim nissuu As Long = DateDiff(DateInterval.Day, dateA, k.Value)
                    nissuu = nissuu + 1
                    WriteLine(1, nissuu)
                    WriteLine(1, "1日前")
                    WriteLine(1, KT6.Text)
                    WriteLine(1, "●")
                    WriteLine(1, 1)
                    FileClose(1)
                    MT6.Text = ""
                    KT6.Text = ""
                    kazu = kazu + 1
                    Lkazu.Text = kazu
                End If
            Else
                MessageBox.Show("同じ名前の項目が存在します", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End If
        Else
            MessageBox.Show("文書を入力してください", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
	End Sub

	Private Sub start7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles start7.Click
        ' Same three-state cycle as start6_Click, using jikan(6) and the slot 7 controls.
        If Timer7.Enabled = False And start7.Text = "暗記スタート" Then
            jikan(6) = hun7.Value * 60
            start7.Text = "問題表示"
            Lnokori7.ForeColor = Color.Black
            Timer7.Start()
        ElseIf start7.Text = "問題表示" And M7.Visible = False Then
            M7.Visible = True
            MT7.Visible = True
            start7.Text = "答え表示"
            Timer7.Stop()
        ElseIf M7.Visible = True Then
            ' This is reached after an early reveal or after the alarm. It shows the answer and
            ' stops the sound.
            start7.Text = "暗記スタート"
            Timer7.Stop()
            K7.Visible = True
            KT7.Visible = True
            Lnokori7.Visible = False
            M7.Visible = True
            MT7.Visible = True
            My.Computer.Audio.Stop()
        End If
	End Sub

	Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick
        ' Mirrors Timer6_Tick for slot 7: the count drops first, then the remaining time is shown
        ' while it is still at or above zero.
        jikan(6) = jikan(6) - 1
        If jikan(6) >= 0 Then
            K7.Visible = False
            KT7.Visible = False
            Lnokori7.Visible = True
            M7.Visible = False
            MT7.Visible = False
            Dim span As TimeSpan = TimeSpan.FromSeconds(jikan(6))
            Lnokori7.Text = "残り：" & span.Hours & "時間" & span.Minutes & "分" & span.Seconds & "秒"
        End If
        ' The alarm fires only on -1, so it plays once per countdown.
        If jikan(6) = -1 Then
            M7.Visible = True
            MT7.Visible = True
            Lnokori7.ForeColor = Color.Red
            Panel1.ScrollControlIntoView(Lnokori7)
            If WindowState <> FormWindowState.Normal Then WindowState = FormWindowState.Normal
            ' The Append open makes sure setting.ini exists before it is read.
            FileOpen(1, CurDir() & "\データ\" & "setting.ini", OpenMode.Append)
            FileClose(1)
            Dim file As String
            FileOpen(1, CurDir() & "\データ\" & "setting.ini", OpenMode.Input)
            ' Finally closes file 1 even when Play refuses the sound file.
            Try
                ' With no saved sound, or a missing sound file, the Asterisk system sound plays
                ' instead.
                If EOF(1) = False Then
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

End Class
