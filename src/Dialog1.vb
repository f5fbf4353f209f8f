''' <summary>
''' Lists the items whose review day, counted in days from 2009/1/1, falls on or before the date
''' picked in k, and spreads the overdue ones over the coming days. yomikomi reads List.ini and each
''' item's .ini file to fill ListBox1 and the due and overdue counts, then keisann derives the extra
''' items per day from the overdue count and Nhiniti. On OK, each listed item's file is rewritten in
''' list order and Form1 reloads its data.
''' </summary>
Public Class Dialog1
    Dim kyounokazu, saitei, huerukazu, kyouizenn As Integer
    Dim nannnitigo As Long
    'OKボタンをクリック
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        '[OK]ボタンがクリックされたときの処理
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Dim n, kankaku, hiduke, nokori As Integer
        ' hiduke keeps the selected day, because nannnitigo advances during the loop below.
        hiduke = nannnitigo
        nokori = huerukazu
        'リストの各項目のファイルを書き直す
        For n = 0 To ListBox1.Items.Count - 1
            Dim title As String = ListBox1.Items(n)
            Dim hukusyuubi As Integer
            ' The optional fields start empty for each item, so a field that its file lacks is
            ' written empty rather than taken over from the item before.
            Dim mae As String, kotae As String = "", sirusi As String = ""
            kankaku = 0
            FileOpen(1, CurDir() & "\データ\" & title & ".ini", OpenMode.Input)
            Input(1, hukusyuubi)
            Input(1, mae)
            ' Files with fewer fields end early, and sirusi and kankaku are only read together.
            If Not EOF(1) Then
                Input(1, kotae)
            End If
            If Not EOF(1) Then
                Input(1, sirusi)
                Input(1, kankaku)
            End If
            FileClose(1)
            Kill(CurDir() & "\データ\" & title & ".ini")
            FileOpen(1, CurDir() & "\データ\" & title & ".ini", OpenMode.Append)
            ' Items due on the selected day keep their day. Any other item moves to the current
            ' running day, and its second field gets an adjustment mark.
            If hukusyuubi = hiduke Then
                WriteLine(1, hukusyuubi)
                WriteLine(1, mae)
            Else
                WriteLine(1, nannnitigo)
                WriteLine(1, mae & "（調整）")
            End If
            WriteLine(1, kotae)
            WriteLine(1, sirusi)
            WriteLine(1, kankaku)
            FileClose(1)
            ' Each day takes huerukazu + 1 items before the running day moves on. With huerukazu
            ' 2, items one to three stay on day D, and the fourth goes to D + 1.
            If nokori > 0 Then
                nokori = nokori - 1
            Else
                nokori = huerukazu
                nannnitigo = nannnitigo + 1
            End If
        Next n
        Form1.yomikomi()
        Me.Close()
    End Sub

    'キャンセルボタンをクリック
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        '[キャンセル]ボタンがクリックされたときの処理
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        yomikomi()
    End Sub
    Sub yomikomi()
        ListBox1.Items.Clear()
        kyounokazu = 0
        huerukazu = 0
        kyouizenn = 0
        nannnitigo = 0
        My.Computer.FileSystem.CreateDirectory(CurDir() & "\データ")
        Dim kizyungo As Date = "2009/1/1"
        nannnitigo = DateDiff(DateInterval.Day, kizyungo, k.Value)
        Dim title As String
        saitei = nannnitigo

        Dim hukusyuubi As Long
        ' Opening List.ini for Append creates it if it is missing, so the Input open after it does
        ' not fail.
        FileOpen(1, CurDir() & "\データ\List.ini", OpenMode.Append)
        FileClose(1)
        FileOpen(1, CurDir() & "\データ\List.ini", OpenMode.Input)
        Do Until EOF(1)
            Input(1, title)
            FileOpen(2, CurDir() & "\データ\" & title & ".ini", OpenMode.Input)
            Input(2, hukusyuubi)
            FileClose(2)
            ' An item whose day is -1 is never listed.
            If hukusyuubi <= nannnitigo And hukusyuubi <> -1 Then
                ListBox1.Items.Add(title)
                kyounokazu += 1
                If hukusyuubi < nannnitigo Then
                    kyouizenn += 1
                    If saitei > hukusyuubi Then saitei = hukusyuubi
                End If
            End If
        Loop
        Lkyou.Text = kyounokazu
        Lkyouizenn.Text = kyouizenn
        FileClose(1)
        keisann()
    End Sub

    Private Sub k_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles k.ValueChanged
        yomikomi()
    End Sub

    Sub keisann()
        ' Assigning to an Integer rounds the quotient, so 5 overdue items over 2 days gives 2.
        huerukazu = kyouizenn / Nhiniti.Value
        Label5.Text = huerukazu
    End Sub

    Private Sub Nhiniti_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nhiniti.ValueChanged
        keisann()
    End Sub
End Class
