' Reviews and schedules word cards stored as .ini files under データ, and runs five countdown timers
' that hide and then reveal question/answer panes. Seven buttons give the selected card an
' interval of 1, 2, 6, 14, 21, 30 or 60 days. Each one rewrites the card's file as five fields:
' next day number, label, answer, mark and interval. It then calls matigai or seikai and drops the
' card from ListBox1. Slot 1 has its own start/tick code, while slots 2 to 5 go through kaishi and
' byouyomi, all sharing the jikan array and file number 1. tuika creates new cards.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reviews the selected card with a 6-day interval. It rewrites the card's file, marks the card
    ''' ★ or ●, calls matigai or seikai, and removes the card from today's list.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        Dim kotae As String
        Dim namae As String
        ' annzenn is 1 while the card file is being rewritten, and both branches set it back to 0
        ' at the end.
        annzenn = 1
        ' With no selection, SelectedItem is Nothing, which VB compares equal to an empty string,
        ' so the Else branch shows the message instead.
        If ListBox1.SelectedItem <> "" Then '項目が選択されているかを判断している
            namae = ListBox1.SelectedItem
            kotae = Rkotae.Text
            ' Kill removes the card's old file first, so the Append open below starts an empty
            ' file that ends up holding only the five new fields.
            Kill(CurDir() & "\" & "データ" & "\" & namae & ".ini")
            FileOpen(1, CurDir() & "\" & "データ" & "\" & namae & ".ini", OpenMode.Append)

            Dim dt As Date
            Dim sabun As Long

            dt = CDate("2009/1/1")
            ' Example: with k set to 2009/1/11, DateDiff gives 10, and the next line turns that
            ' into 16, the day number six days later.
            sabun = DateDiff(DateInterval.Day, dt, k.Value) '2009年01月01日からk.Valueの日付を引いて差を取得しています。
            sabun = sabun + 6
            ' The fields are written in a fixed order: day number, interval label, answer text,
            ' mark, and interval in days.
            WriteLine(1, sabun) '日付のデータ書き込み
            WriteLine(1, "６日前")
            WriteLine(1, kotae) '解答欄書き込み
            ' ★ goes with matigai when kankaku is greater than the chosen interval; ● goes with
            ' seikai otherwise.
            If (kankaku > 6) Then
                WriteLine(1, "★")
                WriteLine(1, 6)
                matigai()
            Else
                WriteLine(1, "●")
                WriteLine(1, 6)
                seikai()
            End If
            FileClose(1)
            zennkai.Text = ""
            hosi.Text = ""
            FileClose(1)
            ' SelectedIndex still points at the card being reviewed, since nothing has changed the
            ' selection since namae was read.
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)   '選択した単語を削除
            Rkotae.Text = ""
            ' One fewer card remains for the day, and Lkyou shows the new count.
            kyounokazu = kyounokazu - 1
            Lkyou.Text = kyounokazu
        Else


            MsgBox("項目を選択してください", MsgBoxStyle.Exclamation, "選択")
        End If
        annzenn = 0
    End Sub
    ''' <summary>
    ''' Same steps as Button11, with a 30-day interval and the label １ヶ月前.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click

        Dim kotae As String
        Dim namae As String
        annzenn = 1
        If ListBox1.SelectedItem <> "" Then '項目が選択されているかを判断している
            namae = ListBox1.SelectedItem
            kotae = Rkotae.Text
            Kill(CurDir() & "\" & "データ" & "\" & namae & ".ini")
            FileOpen(1, CurDir() & "\" & "データ" & "\" & namae & ".ini", OpenMode.Append)

            Dim dt As Date
            Dim sabun As Long

            dt = CDate("2009/1/1")
            sabun = DateDiff(DateInterval.Day, dt, k.Value) '2009年01月01日からk.Valueの日付を引いて差を取得しています。
            ' Same record as the 6-day handler, with 30 days; kankaku above 30 is marked ★.
            sabun = sabun + 30
            ' With k set to 2009/1/11 this writes 10 + 30 = 40.
            WriteLine(1, sabun) '日付のデータ書き込み
            WriteLine(1, "１ヶ月前")
            WriteLine(1, kotae) '解答欄書き込み
            If (kankaku > 30) Then
                WriteLine(1, "★")
                WriteLine(1, 30)
                matigai()
            Else
                WriteLine(1, "●")
                WriteLine(1, 30)
                seikai()
            End If
            FileClose(1)
            zennkai.Text = ""
            hosi.Text = ""
            FileClose(1)
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)   '選択した単語を削除
            Rkotae.Text = ""
            kyounokazu = kyounokazu - 1
            Lkyou.Text = kyounokazu
        Else


            MsgBox("項目を選択してください", MsgBoxStyle.Exclamation, "選択")
        End If
        annzenn = 0
    End Sub


    ''' <summary>
    ''' Same steps with a 60-day interval: a kankaku of 60 or less still gets ●, and only values
    ''' above 60 get ★.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click

        Dim kotae As String
        Dim namae As String
        annzenn = 1
        If ListBox1.SelectedItem <> "" Then '項目が選択されているかを判断している
            namae = ListBox1.SelectedItem
            kotae = Rkotae.Text
            Kill(CurDir() & "\" & "データ" & "\" & namae & ".ini")
            FileOpen(1, CurDir() & "\" & "データ" & "\" & namae & ".ini", OpenMode.Append)

            Dim dt As Date
            Dim sabun As Long

            dt = CDate("2009/1/1")
            sabun = DateDiff(DateInterval.Day, dt, k.Value) '2009年01月01日からk.Valueの日付を引いて差を取得しています。
            ' With k set to 2009/1/11 this gives 10 + 60 = 70.
            sabun = sabun + 60
            WriteLine(1, sabun) '日付のデータ書き込み
            WriteLine(1, "２ヶ月前")
            WriteLine(1, kotae) '解答欄書き込み
            If (kankaku > 60) Then
                WriteLine(1, "★")
                WriteLine(1, 60)
                matigai()
            Else
                WriteLine(1, "●")
                WriteLine(1, 60)
                seikai()
            End If
            FileClose(1)
            zennkai.Text = ""
            hosi.Text = ""
            FileClose(1)
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)   '選択した単語を削除
            Rkotae.Text = ""
            kyounokazu = kyounokazu - 1
            Lkyou.Text = kyounokazu
        Else


            MsgBox("項目を選択してください", MsgBoxStyle.Exclamation, "選択")
        End If
        annzenn = 0
    End Sub


    ''' <summary>
    ''' 1-day version: any kankaku above 1 is marked ★, so only 1 or less gets ●.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click

        Dim kotae As String
        Dim namae As String
        annzenn = 1
        If ListBox1.SelectedItem <> "" Then '項目が選択されているかを判断している
            namae = ListBox1.SelectedItem
            kotae = Rkotae.Text
            Kill(CurDir() & "\" & "データ" & "\" & namae & ".ini")
            FileOpen(1, CurDir() & "\" & "データ" & "\" & namae & ".ini", OpenMode.Append)

            Dim dt As Date
            Dim sabun As Long

            dt = CDate("2009/1/1")
            sabun = DateDiff(DateInterval.Day, dt, k.Value) '2009年01月01日からk.Valueの日付を引いて差を取得しています。
            ' Tomorrow's day number; 2009/1/11 gives 11.
            sabun = sabun + 1
            WriteLine(1, sabun) '日付のデータ書き込み
            WriteLine(1, "１日前")
            WriteLine(1, kotae) '解答欄書き込み
            If (kankaku > 1) Then
                WriteLine(1, "★")
                WriteLine(1, 1)
                matigai()
            Else
                WriteLine(1, "●")
                WriteLine(1, 1)
                seikai()
            End If
            FileClose(1)
            zennkai.Text = ""
            hosi.Text = ""
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)   '選択した単語を削除
            Rkotae.Text = ""
            kyounokazu = kyounokazu - 1
            Lkyou.Text = kyounokazu
        Else


            MsgBox("項目を選択してください", MsgBoxStyle.Exclamation, "選択")
        End If
        annzenn = 0
    End Sub


    ''' <summary>
    ''' 2-day version of the same review steps, labelled ２日前.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click

        Dim kotae As String
        Dim namae As String
        annzenn = 1
        If ListBox1.SelectedItem <> "" Then '項目が選択されているかを判断している
            namae = ListBox1.SelectedItem
            kotae = Rkotae.Text
            Kill(CurDir() & "\" & "データ" & "\" & namae & ".ini")
            FileOpen(1, CurDir() & "\" & "データ" & "\" & namae & ".ini", OpenMode.Append)

            Dim dt As Date
            Dim sabun As Long

            dt = CDate("2009/1/1")
            sabun = DateDiff(DateInterval.Day, dt, k.Value) '2009年01月01日からk.Valueの日付を引いて差を取得しています。
            ' With k set to 2009/1/11 this gives 12.
            sabun = sabun + 2
            WriteLine(1, sabun) '日付のデータ書き込み
            WriteLine(1, "２日前")

            WriteLine(1, kotae) '解答欄書き込み
            If (kankaku > 2) Then
                WriteLine(1, "★")
                WriteLine(1, 2)
                matigai()
            Else
                WriteLine(1, "●")
                WriteLine(1, 2)
                seikai()
            End If

            FileClose(1)
            zennkai.Text = ""
            hosi.Text = ""
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)   '選択した単語を削除
            Rkotae.Text = ""
            kyounokazu = kyounokazu - 1
            Lkyou.Text = kyounokazu

        Else

            MsgBox("項目を選択してください", MsgBoxStyle.Exclamation, "選択")
        End If
        annzenn = 0
    End Sub
    ''' <summary>
    ''' Changing the date reloads through yomikomi, then clears the answer box and the zennkai and
    ''' hosi fields so nothing from the previous date stays on screen.
    ''' </summary>
    Private Sub k_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles k.ValueChanged

        yomikomi()

        Rkotae.Text = ""
        zennkai.Text = ""
        hosi.Text = ""


    End Sub

    ''' <summary>
    ''' 14-day version of the review steps, labelled ２週間前.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click

        Dim kotae As String
        Dim namae As String
        annzenn = 1
        If ListBox1.SelectedItem <> "" Then '項目が選択されているかを判断している
            namae = ListBox1.SelectedItem
            kotae = Rkotae.Text
            Kill(CurDir() & "\" & "データ" & "\" & namae & ".ini")
            FileOpen(1, CurDir() & "\" & "データ" & "\" & namae & ".ini", OpenMode.Append)

            Dim dt As Date
            Dim sabun As Long

            dt = CDate("2009/1/1")
            sabun = DateDiff(DateInterval.Day, dt, k.Value) '2009年01月01日からk.Valueの日付を引いて差を取得しています。
            ' With k set to 2009/1/11 this gives 24.
            sabun = sabun + 14
            WriteLine(1, sabun) '日付のデータ書き込み
            WriteLine(1, "２週間前")
            WriteLine(1, kotae) '解答欄書き込み
            If (kankaku > 14) Then
                WriteLine(1, "★")
                WriteLine(1, 14)
                matigai()
            Else
                WriteLine(1, "●")
                WriteLine(1, 14)
                seikai()
            End If
            FileClose(1)
            zennkai.Text = ""
            hosi.Text = ""
            FileClose(1)
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)   '選択した単語を削除
            Rkotae.Text = ""
            kyounokazu = kyounokazu - 1
            Lkyou.Text = kyounokazu

        Else


            MsgBox("項目を選択してください", MsgBoxStyle.Exclamation, "選択")
        End If
        annzenn = 0
    End Sub

    ''' <summary>
    ''' 21-day version of the review steps, labelled ３週間前.
    ''' </summary>
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click

        Dim kotae As String
        Dim namae As String
        annzenn = 1
        If ListBox1.SelectedItem <> "" Then '項目が選択されているかを判断している
            namae = ListBox1.SelectedItem
            kotae = Rkotae.Text
            Kill(CurDir() & "\" & "データ" & "\" & namae & ".ini")
            FileOpen(1, CurDir() & "\" & "データ" & "\" & namae & ".ini", OpenMode.Append)

            Dim dt As Date
            Dim sabun As Long

            dt = CDate("2009/1/1")
            sabun = DateDiff(DateInterval.Day, dt, k.Value) '2009年01月01日からk.Valueの日付を引いて差を取得しています。
            ' With k set to 2009/1/11 this gives 31.
            sabun = sabun + 21
            WriteLine(1, sabun) '日付のデータ書き込み
            WriteLine(1, "３週間前")
            WriteLine(1, kotae) '解答欄書き込み
            If (kankaku > 21) Then
                WriteLine(1, "★")
                WriteLine(1, 21)
                matigai()
            Else
                WriteLine(1, "●")
                WriteLine(1, 21)
                seikai()
            End If
            FileClose(1)
            zennkai.Text = ""
            hosi.Text = ""
            FileClose(1)
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)   '選択した単語を削除
            Rkotae.Text = ""
            kyounokazu = kyounokazu - 1
            Lkyou.Text = kyounokazu
        Else


            MsgBox("項目を選択してください", MsgBoxStyle.Exclamation, "選択")
        End If
        annzenn = 0
    End Sub
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click

        Dim x As Object

        ' MsgBox returns a MsgBoxResult, held here as Object. Only Yes goes on; No leaves Pro.ini
        ' and the three counts untouched.
        x = MsgBox("確率をリセットします。よろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "削除")

        If x = MsgBoxResult.Yes Then

            ' Pro.ini, when there is one, is deleted before the three counts are zeroed; a second
            ' reset finds none.
            If System.IO.File.Exists(CurDir() & "\" & "データ" & "\" & "Pro.ini") Then Kill(CurDir() & "\" & "データ" & "\" & "Pro.ini")
            ' All three kakuritu entries are zeroed in memory, and Lkakuritu is set to show 0.
            kakuritu(0) = 0
            kakuritu(1) = 0
            kakuritu(2) = 0
            Lkakuritu.Text = 0

        End If
    End Sub


    ''' <summary>
    ''' Each press advances a three-state cycle read from the button text and M1's visibility.
    ''' 暗記スタート starts the countdown, 問題表示 shows the question early, and a press while M1 is visible
    ''' resets to 暗記スタート.
    ''' </summary>
    Private Sub start1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles start1.Click
        If Timer1.Enabled = False And start1.Text = "暗記スタート" Then
            ' jikan(0) holds seconds: hun at 2 gives 120.
            jikan(0) = hun.Value * 60
            start1.Text = "問題表示"
            Lnokori.ForeColor = Color.Black
            Timer1.Start()
        ElseIf start1.Text = "問題表示" And M1.Visible = False Then
            M1.Visible = True
            MT1.Visible = True
            start1.Text = "答え表示"
            Timer1.Stop()

        ElseIf M1.Visible = True Then
            ' Reset shows K1, KT1, M1 and MT1, hides the countdown label, and stops any alarm
            ' sound started by Timer1_Tick.
            start1.Text = "暗記スタート"
            Timer1.Stop()
            K1.Visible = True
            KT1.Visible = True
            Lnokori.Visible = False
            M1.Visible = True
            MT1.Visible = True
            My.Computer.Audio.Stop()
        End If



    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim file As String
        ' Each tick takes one from jikan(0). While the value is 0 or more, question and answer
        ' stay hidden and the remaining time is displayed.
        jikan(0) -= 1
        '↑呼び出し時間 -1 のループです
        If jikan(0) >= 0 Then
            K1.Visible = False
            KT1.Visible = False
            Lnokori.Visible = True
            M1.Visible = False
            MT1.Visible = False
            Dim secondDiff As TimeSpan = TimeSpan.FromSeconds(jikan(0))
            ' Starting from 120, the first tick leaves 119, shown as 0時間1分59秒.
            Lnokori.Text = "残り：" & secondDiff.Hours & "時間" & secondDiff.Minutes & "分" & secondDiff.Seconds & "秒"

        End If

        ' Only the tick that moves 0 to -1 gets here, so the alarm fires once. The timer keeps
        ' ticking, and values below -1 match neither branch.
        If (jikan(0) = -1) Then
            Lnokori.ForeColor = Color.Red
            Panel1.ScrollControlIntoView(M1)
            M1.Visible = True
            MT1.Visible = True
            If WindowState <> FormWindowState.Normal Then
                WindowState = FormWindowState.Normal
            End If
            ' Opening for Append and closing at once creates setting.ini when it is missing, so
            ' the Input open below finds a file.
            FileOpen(1, CurDir() & "\" & "データ" & "\" & "setting.ini", OpenMode.Append)
            FileClose(1)

            FileOpen(1, CurDir() & "\" & "データ" & "\" & "setting.ini", OpenMode.Input)
            ' Finally closes file 1 even when Play refuses the sound file.
            Try
                If Not EOF(1) Then
                    ' The first field of setting.ini is taken as a sound file path. An empty file,
                    ' or a path that does not exist, plays the Asterisk system sound instead.
                    Input(1, file)
                    If System.IO.File.Exists(file) = True Then
                        ' Background play returns at once; the sound runs until it ends or the
                        ' reset branch of start1 calls Audio.Stop.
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
    ''' Slot 2 copy of start1_Click, using jikan(1), hun2, Timer2 and the slot 2 controls.
    ''' </summary>
    Private Sub start2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles start2.Click
        If Timer2.Enabled = False And start2.Text = "暗記スタート" Then
            jikan(1) = hun2.Value * 60
            start2.Text = "問題表示"
            Lnokori2.ForeColor = Color.Black
            Timer2.Start()
        ElseIf start2.Text = "問題表示" And M2.Visible = False Then
            M2.Visible = True
            MT2.Visible = True
            start2.Text = "答え表示"
            Timer2.Stop()

        ElseIf M2.Visible = True Then
            start2.Text = "暗記スタート"
            Timer2.Stop()
            K2.Visible = True
            KT2.Visible = True
            Lnokori2.Visible = False
            M2.Visible = True
            MT2.Visible = True
            My.Computer.Audio.Stop()
        End If


    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Slots 2 to 5 share byouyomi, each passing its index into jikan and its own controls.
        byouyomi(1, Lnokori2, M2, MT2, K2, KT2)
    End Sub

    Private Sub start3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles start3.Click
        ' Slot 3 uses index 2 into jikan; slots 4 and 5 below use 3 and 4.
        kaishi(2, start3, hun3, Timer3, Lnokori3, M3, MT3, K3, KT3)
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        byouyomi(2, Lnokori3, M3, MT3, K3, KT3)
    End Sub

    Private Sub start4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles start4.Click
        kaishi(3, start4, hun4, Timer4, Lnokori4, M4, MT4, K4, KT4)
    End Sub

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        byouyomi(3, Lnokori4, M4, MT4, K4, KT4)
    End Sub

    Private Sub start5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles start5.Click
        kaishi(4, start5, hun5, Timer5, Lnokori5, M5, MT5, K5, KT5)
    End Sub

    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        byouyomi(4, Lnokori5, M5, MT5, K5, KT5)
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        ' Buttons 20, 19 and 21 add the question and answer typed in slots 2, 3 and 4 as new
        ' cards.
        tuika(MT2, KT2)
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        tuika(MT3, KT3)
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        tuika(MT4, KT4)
    End Sub

    ''' <summary>
    ''' Same state cycle as start1, for the slot whose counter is jikan(n).
    ''' </summary>
    Private Sub kaishi(ByVal n As Integer, ByVal st As Button, ByVal hn As NumericUpDown, ByVal tm As Timer, ByVal nokori As Label, ByVal M As Label, ByVal MT As TextBox, ByVal K As Label, ByVal KT As RichTextBox)
        If tm.Enabled = False And st.Text = "暗記スタート" Then
            ' hn.Value is in minutes; 3 gives 180 seconds.
            jikan(n) = hn.Value * 60
            st.Text = "問題表示"
            nokori.ForeColor = Color.Black
            tm.Start()
        ElseIf st.Text = "問題表示" And M.Visible = False Then
            M.Visible = True
            MT.Visible = True
            st.Text = "答え表示"
            tm.Stop()
        ElseIf M.Visible = True Then
            st.Text = "暗記スタート"
            tm.Stop()
            K.Visible = True
            KT.Visible = True
            nokori.Visible = False
            M.Visible = True
            MT.Visible = True
            My.Computer.Audio.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Same countdown, reveal and alarm as Timer1_Tick, for the slot whose counter is jikan(n).
    ''' </summary>
    Private Sub byouyomi(ByVal n As Integer, ByVal nokori As Label, ByVal M As Label, ByVal MT As TextBox, ByVal K As Label, ByVal KT As RichTextBox)
        jikan(n) -= 1
        If jikan(n) >= 0 Then
            K.Visible = False
            KT.Visible = False
            nokori.Visible = True
            M.Visible = False
            MT.Visible = False
            Dim span As TimeSpan = TimeSpan.FromSeconds(jikan(n))
            nokori.Text = "残り：" & span.Hours & "時間" & span.Minutes & "分" & span.Seconds & "秒"
        End If
        ' Fires once, on the tick that takes jikan(n) from 0 to -1.
        If jikan(n) = -1 Then
            nokori.ForeColor = Color.Red
            Panel1.ScrollControlIntoView(M)
            M.Visible = True
            MT.Visible = True
            If WindowState <> FormWindowState.Normal Then WindowState = FormWindowState.Normal
            ' Creates setting.ini if it is absent, so the Input open below has a file to read.
            FileOpen(1, CurDir() & "\データ\setting.ini", OpenMode.Append)
            FileClose(1)
            Dim oto As String = ""
            FileOpen(1, CurDir() & "\データ\setting.ini", OpenMode.Input)
            If Not EOF(1) Then Input(1, oto)
            ' File 1 is closed here before any sound call, so a failure in Play cannot leave it
            ' open.
            FileClose(1)
            If System.IO.File.Exists(oto) Then
                My.Computer.Audio.Play(oto, AudioPlayMode.Background)
            Else
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as Button7_Click, for the slot of MT and KT.
    ''' </summary>
    Private Sub tuika(ByVal MT As TextBox, ByVal KT As RichTextBox)
        ' An empty question is refused with the last message, and nothing is written.
        If MT.Text <> "" Then
            Dim mondai As String = MT.Text
            ' Any character from kinsimoji in the question stops the add before any file is
            ' written, since the question becomes part of a file name.
            If mondai.IndexOfAny(kinsimoji) >= 0 Then
                MessageBox.Show("問題に使えない文字が含まれています", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf Not System.IO.File.Exists(CurDir() & "\データ\" & mondai & ".ini") Then
                Dim x As Object = MsgBox("単語カードに追加します。よろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.DefaultButton1, "確認")
                If x = MsgBoxResult.Yes Then
                    ' The question is appended to List.ini before its own card file is created.
                    FileOpen(1, CurDir() & "\データ\List.ini", OpenMode.Append)
                    WriteLine(1, mondai)
                    FileClose(1)
                    FileOpen(1, CurDir() & "\データ\" & mondai & ".ini", OpenMode.Append)
                    Dim d1 As Date = "2009/1/1"
                    ' A new card is due the next day: with k set to 2009/1/11 the day number is
                    ' 11. It gets ● and a 1-day interval, in the same field order the review
                    ' buttons use.
                    WriteLine(1, DateDiff(DateInterval.Day, d1, k.Value) + 1)
                    WriteLine(1, "1日前")
                    WriteLine(1, KT.Text)
                    WriteLine(1, "●")
                    WriteLine(1, 1)
                    FileClose(1)
                    MT.Text = ""
                    KT.Text = ""
                    ' kazu goes up by one for each card added here, and Lkazu shows the new value.
                    kazu = kazu + 1
                    Lkazu.Text = kazu
                End If
            Else
                MessageBox.Show("同じ名前の項目が存在します", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("文書を入力してください", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

End Class
