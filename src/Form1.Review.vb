' Drives a spaced-review list. Selecting an item loads its per-item .ini record into the labels.
' The interval buttons rewrite that record with a new due day and interval, then drop the item
' from today's list. Double-clicking an item renames it and compacts the List.ini index. Each
' record holds, in order, the due day number, a text saying how long ago the item was last
' reviewed, the answer, a mark and an interval in days, and the loader reads the fields back in
' that order. The form-level kankaku, set by the loader, is what every interval button compares
' against, and annzenn is raised around list changes so the selection handler does not reopen
' files mid-update.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Records a 7-day review of the selected item by rewriting its whole record and removing it
    ''' from the list; the other interval buttons repeat these steps with their own number of days.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Raised so that the RemoveAt below, which changes the selection, does not make
        ' ListBox1_SelectedIndexChanged open the item's file.
        annzenn = 1
        If ListBox1.SelectedItem <> "" Then
            Dim namae As String
            namae = ListBox1.SelectedItem
            Dim kotae As String
            kotae = Rkotae.Text
            ' The old record is deleted so the Append open below starts an empty file; the answer
            ' was copied from Rkotae beforehand so it is written back.
            Kill(CurDir() + "\データ\" + namae + ".ini")
            FileOpen(1, CurDir() + "\データ\" + namae + ".ini", OpenMode.Append)
            Dim hiduke1 As Date
            hiduke1 = "2009/1/1"
            Dim sabun As Long
            ' Day number of the date picked in k, counted from a fixed reference day; adding the
            ' interval gives the due day, e.g. k ten days after the reference gives 10 + 7 = 17.
            sabun = DateDiff(DateInterval.Day, hiduke1, k.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            sabun = sabun + 7
            WriteLine(1, sabun)
            ' This text is shown in zennkai the next time the item is loaded.
            WriteLine(1, "１週間前")
            WriteLine(1, kotae)
            ' kankaku is the interval loaded when this item was selected; a new interval shorter
            ' than it is marked ★ and counted through matigai, otherwise ● and seikai. A record
            ' with no mark loads kankaku as 0, which takes the ● branch.
            If kankaku > 7 Then
                WriteLine(1, "★")
                ' The interval is the last field, where the loader reads kankaku back.
                WriteLine(1, 7)
                Call matigai()
            Else
                WriteLine(1, "●")
                WriteLine(1, 7)
                Call seikai()
            End If
            FileClose(1)
            zennkai.Text = ""
            hosi.Text = ""
            FileClose(1)
            ' The reviewed item leaves today's list, and kyounokazu with Lkyou counts the items
            ' that remain.
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
            Rkotae.Text = ""
            kyounokazu = kyounokazu - 1
            Lkyou.Text = kyounokazu

        Else
            MsgBox("項目を選択してください", MsgBoxStyle.Exclamation, "選択")
        End If
        annzenn = 0
    End Sub

    ''' <summary>
    ''' Same rewrite with a 90-day interval: day number 10 gives due day 100, and a previous
    ''' interval of 180 is marked ★ while 90 or less is marked ●.
    ''' </summary>
    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        annzenn = 1
        If ListBox1.SelectedItem <> "" Then
            Dim namae As String
            namae = ListBox1.SelectedItem
            Dim kotae As String
            kotae = Rkotae.Text
            Kill(CurDir() + "\データ\" + namae + ".ini")
            FileOpen(1, CurDir() + "\データ\" + namae + ".ini", OpenMode.Append)
            Dim hiduke1 As Date
            hiduke1 = "2009/1/1"
            Dim sabun As Long
            sabun = DateDiff(DateInterval.Day, hiduke1, k.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            sabun = sabun + 90
            WriteLine(1, sabun)
            WriteLine(1, "３ヶ月前")
            WriteLine(1, kotae)
            If kankaku > 90 Then
                WriteLine(1, "★")
                WriteLine(1, 90)
                Call matigai()
            Else
                WriteLine(1, "●")
                WriteLine(1, 90)
                Call seikai()
            End If
            FileClose(1)
            zennkai.Text = ""
            hosi.Text = ""
            FileClose(1)
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
            Rkotae.Text = ""
            kyounokazu = kyounokazu - 1
            Lkyou.Text = kyounokazu
        Else
            MsgBox("項目を選択してください", MsgBoxStyle.Exclamation, "選択")
        End If
        annzenn = 0
    End Sub

    ''' <summary>
    ''' Same rewrite with a 180-day interval: day number 10 gives due day 190, and only a previous
    ''' interval of 365 or anything else above 180 is marked ★.
    ''' </summary>
    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        annzenn = 1
        If ListBox1.SelectedItem <> "" Then
            Dim namae As String
            namae = ListBox1.SelectedItem
            Dim kotae As String
            kotae = Rkotae.Text
            Kill(CurDir() + "\データ\" + namae + ".ini")
            FileOpen(1, CurDir() + "\データ\" + namae + ".ini", OpenMode.Append)
            Dim hiduke1 As Date
            hiduke1 = "2009/1/1"
            Dim sabun As Long
            sabun = DateDiff(DateInterval.Day, hiduke1, k.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            sabun = sabun + 180
            WriteLine(1, sabun)
            WriteLine(1, "６ヶ月前")
            WriteLine(1, kotae)
            If kankaku > 180 Then
                WriteLine(1, "★")
                WriteLine(1, 180)
                Call matigai()
            Else
                WriteLine(1, "●")
                WriteLine(1, 180)
                Call seikai()
            End If
            FileClose(1)
            zennkai.Text = ""
            hosi.Text = ""
            FileClose(1)
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
            Rkotae.Text = ""
            kyounokazu = kyounokazu - 1
            Lkyou.Text = kyounokazu
        Else
            MsgBox("項目を選択してください", MsgBoxStyle.Exclamation, "選択")
        End If
        annzenn = 0
    End Sub

    ''' <summary>
    ''' Same rewrite with a 365-day interval: day number 10 gives due day 375, and a previous
    ''' interval above 365 is marked ★.
    ''' </summary>
    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        annzenn = 1
        If ListBox1.SelectedItem <> "" Then
            Dim namae As String
            namae = ListBox1.SelectedItem
            Dim kotae As String
            kotae = Rkotae.Text
            Kill(CurDir() + "\データ\" + namae + ".ini")
            FileOpen(1, CurDir() + "\データ\" + namae + ".ini", OpenMode.Append)
            Dim hiduke1 As Date
            hiduke1 = "2009/1/1"
            Dim sabun As Long
            sabun = DateDiff(DateInterval.Day, hiduke1, k.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            sabun = sabun + 365
            WriteLine(1, sabun)
            WriteLine(1, "１年前")
            WriteLine(1, kotae)
            If kankaku > 365 Then
                WriteLine(1, "★")
                WriteLine(1, 365)
                Call matigai()
            Else
                WriteLine(1, "●")
                WriteLine(1, 365)
                Call seikai()
            End If
            FileClose(1)
            zennkai.Text = ""
            hosi.Text = ""
            FileClose(1)
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
            Rkotae.Text = ""
            kyounokazu = kyounokazu - 1
            Lkyou.Text = kyounokazu
        Else
            MsgBox("項目を選択してください", MsgBoxStyle.Exclamation, "選択")
        End If
        annzenn = 0
    End Sub

    ''' <summary>
    ''' Renames the selected item's record file, keeps the list entry at the same position, then
    ''' rebuilds List.ini so the old name disappears from it.
    ''' </summary>
    Private Sub ListBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        Dim hukusyuubi As Long
        Dim mei As String
        annzenn = 1
        Dim atarasii As String
        Dim moto As String
        Dim ichi As Integer
        If ListBox1.Text <> "" Then
            atarasii = InputBox("問題名を変更します", "問題名の変更", ListBox1.SelectedItem)
            ' InputBox returns an empty string on Cancel as well, so cancelling and a blank name
            ' both leave, and annzenn is reset before exiting.
            If atarasii = "" Then
                annzenn = 0
                Exit Sub
            End If
            moto = ListBox1.SelectedItem
            ' Names containing any character of kinsimoji are refused, because the name becomes
            ' part of a file path.
            If atarasii.IndexOfAny(kinsimoji) >= 0 Then
                MsgBox("問題に使えない文字が含まれています", MsgBoxStyle.Exclamation, "注意")
            ElseIf Not File.Exists(CurDir() + "\データ\" + atarasii + ".ini") Then
                Me.Cursor = Cursors.WaitCursor
                ' The new name is appended instead of replacing the old line; the old line is
                ' dropped by the compaction pass below.
                FileOpen(1, CurDir() + "\データ\List.ini", OpenMode.Append)
                WriteLine(1, atarasii)
                FileClose(1)
                ichi = ListBox1.SelectedIndex
                ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
                ListBox1.Items.Insert(ichi, atarasii)
                Rename(CurDir() + "\データ\" + moto + ".ini", CurDir() + "\データ\" + atarasii + ".ini")
                ' A fresh file under the old name holding only -1 marks that entry as deleted for
                ' the compaction pass.
                FileOpen(1, CurDir() + "\データ\" + moto + ".ini", OpenMode.Append)
                WriteLine(1, -1)
                FileClose(1)
                ' Each listed name is copied to List2.ini if its file's first value is not -1,
                ' otherwise its file is deleted; e.g. List.ini A, B with A renamed to C becomes A,
                ' B, C, and the pass keeps B, C.
                FileOpen(1, CurDir() + "\データ\\List.ini", OpenMode.Input)
                Do While Not EOF(1)
                    Input(1, mei)
                    FileOpen(2, CurDir() + "\データ\" + mei + ".ini", OpenMode.Input)
                    Input(2, hukusyuubi)
                    FileClose(2)
                    If hukusyuubi <> -1 Then
                        FileOpen(3, CurDir() + "\データ\\List2.ini", OpenMode.Append)
                        WriteLine(3, mei)
                        FileClose(3)
                    Else
                        Kill(CurDir() + "\データ\" + mei + ".ini")
                    End If
                Loop
                FileClose(1)
                ' Opening for append creates List2.ini even when no name was kept, so the Rename
                ' below always has a file to move.
                FileOpen(1, CurDir() + "\データ\\List2.ini", OpenMode.Append)
                FileClose(1)
                Kill(CurDir() + "\データ\\List.ini")
                Rename(CurDir() + "\データ\\List2.ini", CurDir() + "\データ\\List.ini")
                Me.Cursor = Cursors.Default
                ' Reselects the renamed entry while annzenn is still 1, so the selection handler
                ' does not reload it.
                ListBox1.SelectedIndex = ichi
            Else
                MsgBox("同じ名前の項目が存在します", MsgBoxStyle.Critical, "警告")
            End If
        End If
        annzenn = 0
    End Sub

    ''' <summary>
    ''' Loads the selected item's record into zennkai, Rkotae and hosi, and leaves its interval in
    ''' kankaku for the review buttons.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim hukusyuubi As String
        Dim mae As String
        Dim kotae As String
        Dim sirusi As String
        ' Skipped while a button or the rename holds annzenn at 1, and when nothing is selected.
        If annzenn = 0 And ListBox1.SelectedItem <> "" Then
            FileOpen(1, CurDir() + "\データ\" + ListBox1.Text + ".ini", OpenMode.Input)
            ' The due day is read only to step past the first field.
            Input(1, hukusyuubi)
            Input(1, mae)
            ' A record with only two fields leaves kotae unset and shows a notice instead.
            If Not EOF(1) Then
                Input(1, kotae)
            Else
                MsgBox("答えのデータがありません", MsgBoxStyle.Exclamation, "お知らせ")
            End If
            ' The mark and interval are read only together. When they are absent, there is no mark
            ' and no last interval, so no interval counts as shorter than last time.
            If Not EOF(1) Then
                Input(1, sirusi)
                Input(1, kankaku)
            Else
                sirusi = ""
                kankaku = 0
            End If
            FileClose(1)
            ' Only the ★ mark, written when the interval shrank, shows the forgot-last-time
            ' notice.
            If sirusi = "★" Then
                hosi.Text = "前回忘れていました"
            Else
                hosi.Text = ""
            End If
            zennkai.Text = mae
            Rkotae.Text = kotae
        End If
    End Sub

    ''' <summary>
    ''' Same rewrite with a 3-day interval: day number 10 gives due day 13, and any previous
    ''' interval above 3 is marked ★.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        annzenn = 1
        If ListBox1.SelectedItem <> "" Then
            Dim namae As String
            namae = ListBox1.SelectedItem
            Dim kotae As String
            kotae = Rkotae.Text
            Kill(CurDir() + "\データ\" + namae + ".ini")
            FileOpen(1, CurDir() + "\データ\" + namae + ".ini", OpenMode.Append)
            Dim hiduke1 As Date
            hiduke1 = "2009/1/1"
            Dim sabun As Long
            sabun = DateDiff(DateInterval.Day, hiduke1, k.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            sabun = sabun + 3
            WriteLine(1, sabun)
            WriteLine(1, "３日前")
            WriteLine(1, kotae)
            If kankaku > 3 Then
                WriteLine(1, "★")
                WriteLine(1, 3)
                Call matigai()
            Else
                WriteLine(1, "●")
                WriteLine(1, 3)
                Call seikai()
            End If
            FileClose(1)
            zennkai.Text = ""
            hosi.Text = ""
            FileClose(1)
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
            Rkotae.Text = ""
            kyounokazu = kyounokazu - 1
            Lkyou.Text = kyounokazu
        Else
            MsgBox("項目を選択してください", MsgBoxStyle.Exclamation, "選択")
        End If
        annzenn = 0
    End Sub

    ''' <summary>
    ''' Same rewrite with a 4-day interval: day number 10 gives due day 14, and a previous interval
    ''' of 5 or more is marked ★.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        annzenn = 1
        If ListBox1.SelectedItem <> "" Then
            Dim namae As String
            namae = ListBox1.SelectedItem
            Dim kotae As String
            kotae = Rkotae.Text
            Kill(CurDir() + "\データ\" + namae + ".ini")
            FileOpen(1, CurDir() + "\データ\" + namae + ".ini", OpenMode.Append)
            Dim hiduke1 As Date
            hiduke1 = "2009/1/1"
            Dim sabun As Long
            sabun = DateDiff(DateInterval.Day, hiduke1, k.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            sabun = sabun + 4
            WriteLine(1, sabun)
            WriteLine(1, "４日前")
            WriteLine(1, kotae)
            If kankaku > 4 Then
                WriteLine(1, "★")
                WriteLine(1, 4)
                Call matigai()
            Else
                WriteLine(1, "●")
                WriteLine(1, 4)
                Call seikai()
            End If
            FileClose(1)
            zennkai.Text = ""
            hosi.Text = ""
            FileClose(1)
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
            Rkotae.Text = ""
            kyounokazu = kyounokazu - 1
            Lkyou.Text = kyounokazu
        Else
            MsgBox("項目を選択してください", MsgBoxStyle.Exclamation, "選択")
        End If
        annzenn = 0
    End Sub

    ''' <summary>
    ''' Same rewrite with a 5-day interval: day number 10 gives due day 15, and a previous interval
    ''' of 7 is marked ★ while 3 is marked ●.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        annzenn = 1
        If ListBox1.SelectedItem <> "" Then
            Dim namae As String
            namae = ListBox1.SelectedItem
            Dim kotae As String
            kotae = Rkotae.Text
            Kill(CurDir() + "\データ\" + namae + ".ini")
            FileOpen(1, CurDir() + "\データ\" + namae + ".ini", OpenMode.Append)
            Dim hiduke1 As Date
            hiduke1 = "2009/1/1"
            Dim sabun As Long
            sabun = DateDiff(DateInterval.Day, hiduke1, k.Value, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            sabun = sabun + 5
            WriteLine(1, sabun)
            WriteLine(1, "５日前")
            WriteLine(1, kotae)
            If kankaku > 5 Then
                WriteLine(1, "★")
                WriteLine(1, 5)
                Call matigai()
            Else
                WriteLine(1, "●")
                WriteLine(1, 5)
                Call seikai()
            End If
            FileClose(1)
            zennkai.Text = ""
            hosi.Text = ""
            FileClose(1)
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
            Rkotae.Text = ""
            kyounokazu = kyounokazu - 1
            Lkyou.Text = kyounokazu
        Else
            MsgBox("項目を選択してください", MsgBoxStyle.Exclamation, "選択")
        End If


        ' Lowered only after the list change, so later selections load records again.
        annzenn = 0
    End Sub
End Class
