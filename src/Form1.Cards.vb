' Keeps a card list as .ini files in a データ folder under the current directory. List.ini holds one
' card name per entry, and each card has its own <name>.ini whose first value is a due day counted
' from 2009/1/1. Pro.ini holds the attempt and correct counters behind the rate label. Load runs
' the font.ini check and then yomikomi, which rebuilds the due list, the counts and the rate.
' Button7 adds cards, Button5 and Button2 delete them, and seikai and matigai update the counters;
' kazu and kyounokazu are kept in step with their labels by all of these.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is blocked only when MT1 through MT10 hold any text and the user picks Cancel.
        If MT1.Text <> "" Or MT2.Text <> "" Or MT3.Text <> "" Or MT4.Text <> "" Or MT5.Text <> "" Or MT6.Text <> "" Or MT7.Text <> "" Or MT8.Text <> "" Or MT9.Text <> "" Or MT10.Text <> "" Then
            Dim x As Object
            x = MsgBox("暗記カードに追加されていない項目があります。保存されませんが終了してよろしいですか？", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question, "確認")
            If x = MsgBoxResult.Cancel Then
                e.Cancel = True
            End If
        End If


    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        My.Computer.FileSystem.CreateDirectory(CurDir() & "\データ")
        ' Opening in Append and closing at once creates an empty font.ini if it is missing, so the
        ' Input open below cannot fail on a first run; the same pattern is used before the reads
        ' and Kills in this file.
        FileOpen(1, CurDir() & "\データ\font.ini", OpenMode.Append)
        FileClose(1)
        FileOpen(1, CurDir() & "\データ\font.ini", OpenMode.Input)
        ' An empty file leaves a unchanged, so on a first run the Form2 branch is taken.
        If Not EOF(1) Then Input(1, a)
        FileClose(1)
        ' Only the value "1" enables the group boxes and buttons and hides the license-key menu
        ' item; any other value opens Form2 modally before the list is loaded.
        If a <> "1" Then
            Form2.ShowDialog()
        Else
            GroupBox3.Enabled = True
            GroupBox4.Enabled = True
            GroupBox5.Enabled = True
            GroupBox6.Enabled = True
            GroupBox7.Enabled = True
            GroupBox8.Enabled = True
            GroupBox9.Enabled = True
            GroupBox10.Enabled = True
            GroupBox11.Enabled = True
            Button30.Enabled = True
            Button31.Enabled = True
            Button32.Enabled = True
            Button33.Enabled = True
            Button34.Enabled = True
            Button35.Enabled = True
            Button36.Enabled = True
            ライセンスキー入力ToolStripMenuItem.Visible = False
        End If
        yomikomi()
    End Sub
    ''' <summary>
    ''' Rebuilds the due list from disk: counters reset, then each name in List.ini is looked up in
    ''' its card file, whose first two values are the due day and a status text.
    ''' </summary>
    Public Sub yomikomi()
        Dim hukusyuubi, d As Long
        Dim 内容, 内容2 As String

        ListBox1.Items.Clear()
        kazu = 0
        kyounokazu = 0
        Ltyouseityuu.Visible = False
        My.Computer.FileSystem.CreateDirectory(CurDir() & "\データ")

        Dim d1 As Date
        d1 = "2009/1/1"
        ' d is today's day number, k.Value minus 2009/1/1; for example 2009/1/11 gives 10, and
        ' card due days use the same scale.
        d = DateDiff(DateInterval.Day, d1, k.Value)
        FileOpen(1, CurDir() & "\データ\List.ini", OpenMode.Append)
        FileClose(1)
        FileOpen(1, CurDir() & "\データ\List.ini", OpenMode.Input)
        Do While Not EOF(1)
            Input(1, 内容)
            FileOpen(2, CurDir() & "\データ\" & 内容 & ".ini", OpenMode.Input)
            Input(2, hukusyuubi)
            Input(2, 内容2)
            FileClose(2)
            ' The label turns visible if any card's status text contains 調整 and is not hidden
            ' again during the loop.
            If 内容2.Contains("調整") Then Ltyouseityuu.Visible = True
            ' -1 marks a deleted card; any other card due on or before today is listed and counted
            ' as due, so with d at 10 a card due on 10 is shown and one due on 11 is not.
            If hukusyuubi <= d And hukusyuubi <> -1 Then
                ListBox1.Items.Add(内容)
                kyounokazu = kyounokazu + 1
            End If
            If hukusyuubi <> -1 Then kazu = kazu + 1
        Loop
        Lkazu.Text = kazu
        Lkyou.Text = kyounokazu
        FileClose(1)
        FileOpen(1, CurDir() & "\データ\Pro.ini", OpenMode.Append)
        FileClose(1)

        FileOpen(1, CurDir() & "\データ\Pro.ini", OpenMode.Input)
        If Not EOF(1) Then
            Input(1, kakuritu(0))
            Input(1, kakuritu(1))
            ' The rate is correct divided by attempts as a rounded percent, for example 6 of 8
            ' gives 100 / 8 * 6 = 75.
            kakuritu(2) = CInt(100 / kakuritu(0) * kakuritu(1))
            Lkakuritu.Text = kakuritu(2)
        End If
        FileClose(1)
    End Sub
    ''' <summary>
    ''' Counts a correct answer: attempts and correct both rise, then Pro.ini is rewritten in the
    ''' same order that yomikomi reads back.
    ''' </summary>
    Public Sub seikai()
        kakuritu(0) = kakuritu(0) + 1
        kakuritu(1) = kakuritu(1) + 1
        FileOpen(2, CurDir() & "\データ\Pro.ini", OpenMode.Append)
        FileClose(2)
        ' The Append and close just before makes sure Kill has a file to remove, and the next
        ' Append then writes the file from empty.
        Kill(CurDir() & "\データ\Pro.ini")
        FileOpen(2, CurDir() & "\データ\Pro.ini", OpenMode.Append)
        WriteLine(2, kakuritu(0))
        WriteLine(2, kakuritu(1))
        FileClose(2)
        kakuritu(2) = CInt(100 / kakuritu(0) * kakuritu(1))
        Lkakuritu.Text = kakuritu(2)
    End Sub
    ''' <summary>
    ''' Counts a wrong answer: only attempts rise, so the rate falls, for example from 6 of 8 (75)
    ''' to 6 of 9 (67).
    ''' </summary>
    Public Sub matigai()
        kakuritu(0) = kakuritu(0) + 1

        FileOpen(2, CurDir() & "\データ\Pro.ini", OpenMode.Append)
        FileClose(2)
        Kill(CurDir() & "\データ\Pro.ini")
        FileOpen(2, CurDir() & "\データ\Pro.ini", OpenMode.Append)
        WriteLine(2, kakuritu(0))
        WriteLine(2, kakuritu(1))
        FileClose(2)
        kakuritu(2) = CInt(100 / kakuritu(0) * kakuritu(1))
        Lkakuritu.Text = kakuritu(2)
    End Sub

    ''' <summary>
    ''' Adds MT1 as a new card with KT1 as its text; the name becomes a file name, so characters in
    ''' kinsimoji are refused and an existing card file blocks a duplicate.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        Dim mondai As String
        If MT1.Text <> "" Then
            mondai = MT1.Text
            If mondai.IndexOfAny(kinsimoji) >= 0 Then
                MessageBox.Show("問題に使えない文字が含まれています", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf Not System.IO.File.Exists(CurDir() & "\データ\" & mondai & ".ini") Then
                Dim x As Object
                x = MsgBox("単語カードに追加します。よろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.DefaultButton1, "確認")
                If x = MsgBoxResult.Yes Then
                    FileOpen(1, CurDir() & "\データ\List.ini", OpenMode.Append)
                    WriteLine(1, MT1.Text)
                    FileClose(1)
                    FileOpen(1, CurDir() & "\データ\" & mondai & ".ini", OpenMode.Append)
                    FileClose(1)
                    Kill(CurDir() & "\データ\" & mondai & ".ini")
                    FileOpen(1, CurDir() & "\データ\" & mondai & ".ini", OpenMode.Append)
                    Dim d As Long
                    Dim d1 As Date
                    d1 = "2009/1/1"
                    ' The first due day is tomorrow: with k.Value at 2009/1/11, d is 10 and 11 is
                    ' stored.
                    d = DateDiff(DateInterval.Day, d1, k.Value)
                    d = d + 1
                    ' The field order must match yomikomi, which reads the due day first and the
                    ' status text second.
                    WriteLine(1, d)
                    WriteLine(1, "1日前")
                    WriteLine(1, KT1.Text)
                    WriteLine(1, "●")
                    WriteLine(1, 1)
                    FileClose(1)
                    MT1.Text = ""
                    KT1.Text = ""
                    ' Only the total rises; the new card is not due today, so the list and the due
                    ' count stay as they are.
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

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        ' annzenn stays at 1 for the whole handler and is reset to 0 at its end.
        annzenn = 1
        If ListBox1.SelectedItem = "" Then
            MsgBox("削除する項目を選択してください", MsgBoxStyle.Exclamation, "注意")
        Else
            Dim x As Object
            x = MsgBox("選択している項目を削除します。よろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, "削除")
            If x = MsgBoxResult.Yes Then
                Dim namae As String
                Dim hukusyuubi As Long
                Me.Cursor = Cursors.WaitCursor
                namae = ListBox1.SelectedItem
                ' The card file is replaced by a lone -1, the marker that yomikomi and the cleanup
                ' loop below skip.
                Kill(CurDir() & "\データ\" & namae & ".ini")
                FileOpen(1, CurDir() & "\データ\" & namae & ".ini", OpenMode.Append)
                hukusyuubi = -1
                Write(1, hukusyuubi)
                FileClose(1)

                ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
                Rkotae.Text = ""
                zennkai.Text = ""
                hosi.Text = ""
                kazu = kazu - 1
                Lkazu.Text = kazu
                ' ListBox1 is filled only with due cards, so a removed entry lowers both counts.
                kyounokazu = kyounokazu - 1
                Lkyou.Text = kyounokazu

                Dim 内容 As String
                FileOpen(1, CurDir() & "\データ\" & "\List.ini", OpenMode.Input)
                ' Compacts the list: names whose card is not -1 are copied to List2.ini, marked
                ' cards have their files removed, and afterwards List2.ini replaces List.ini.
                Do While Not EOF(1)
                    Input(1, 内容)
                    FileOpen(2, CurDir() & "\データ\" & 内容 & ".ini", OpenMode.Input)
                    Input(2, hukusyuubi)
                    FileClose(2)
                    If hukusyuubi <> -1 Then
                        FileOpen(3, CurDir() & "\データ\" & "\List2.ini", OpenMode.Append)
                        WriteLine(3, 内容)
                        FileClose(3)
                    Else
                        Kill(CurDir() & "\データ\" & 内容 & ".ini")
                    End If
                Loop
                FileClose(1)
                ' Creates List2.ini even when no card remains, so Rename finds a file and List.ini
                ' ends up empty.
                FileOpen(1, CurDir() & "\データ\" & "\List2.ini", OpenMode.Append)
                FileClose(1)
                Kill(CurDir() & "\データ\" & "\List.ini")
                Rename(CurDir() & "\データ\" & "\List2.ini", CurDir() & "\データ\" & "\List.ini")
            End If
            Me.Cursor = Cursors.Default
        End If
        annzenn = 0

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim x As Object
        x = MsgBox("全ての項目を削除します。よろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, "削除")
        If x = MsgBoxResult.Yes Then
            ' Every name in List.ini has its card file; both go, and Pro.ini stays.
            Dim 内容 As String
            FileOpen(1, CurDir() & "\データ\List.ini", OpenMode.Input)
            Do While Not EOF(1)
                Input(1, 内容)
                Kill(CurDir() & "\データ\" & 内容 & ".ini")
            Loop
            FileClose(1)
            Kill(CurDir() & "\データ\List.ini")
            ' With List.ini gone, yomikomi recreates it empty, clears the list and sets both
            ' counts to zero, while the rate is read again from the kept Pro.ini.
            yomikomi()
        End If
    End Sub

End Class
