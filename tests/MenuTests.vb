''' <summary>
''' Drives two menu commands and the delete-all button against card files written before the form
''' starts, then checks the files and labels the form leaves behind. Each test queues its answers
''' with Answer before the click, because the click blocks on the modal dialog until the timer in
''' Helpers answers it. The spreading test passes Dialog1 a step of its own that sets the day count
''' and reads the labels before pressing OK.
''' </summary>
Public Class MenuTests
    <Fact>
    Sub AlarmMenuStoresTheChosenSoundAndCancelKeepsIt()
        ' The sound lies outside the folder that Start creates and deletes, so the typed path
        ' still exists when setting.ini is checked.
        Dim wav As String = Path.Combine(Path.GetTempPath(), "chosen.wav")
        File.WriteAllBytes(wav, SlotTests.Wave())
        Start(True, Sub(f)
                        ' Mono's dialog would open in the folder it last used, which an earlier run removed.
                        f.op.InitialDirectory = CurDir()
                        ' Press types the full path into the dialog's first text box or empty
                        ' combo box, then clicks Open.
                        Answer(Press("Open", wav))
                        f.アラームToolStripMenuItem.PerformClick()
                        Assert.Equal("""" & wav & """" & vbCrLf, File.ReadAllText(Data("setting.ini")))
                        Answer(Press("Cancel"))
                        f.アラームToolStripMenuItem.PerformClick()
                        ' Cancel must leave the first choice in place, not bring back the old.wav
                        ' that Start wrote.
                        Assert.Equal("""" & wav & """" & vbCrLf, File.ReadAllText(Data("setting.ini")))
                    End Sub, "setting.ini", """old.wav""" & vbCrLf)
    End Sub

    ' Five overdue cards over 2 days: Dialog1 gives 2 more a day, so three land on the chosen day
    ' and two on the next; the card due that day keeps its record. o5 has no answer, mark or
    ' interval, and gets empty ones.
    <Fact>
    Sub SpreadingMovesOverdueCardsAndMarksThem()
        ' Read once, so every card and every expectation shares the same day number.
        Dim T As Long = Today()
        Start(True, Sub(f)
                        Dim shown As String = ""
                        Answer(Sub(d)
                                   Dim dlg As Dialog1 = d
                                   dlg.Nhiniti.Value = 2
                                   shown = dlg.Lkyou.Text & " " & dlg.Lkyouizenn.Text & " " & dlg.Label5.Text
                                   dlg.OK_Button.PerformClick()
                               End Sub)
                        f.均等化ToolStripMenuItem.PerformClick()
                        ' Six is o1 to o5 plus t, the cards due by today, and five of them are
                        ' overdue; the 2 is read only after Nhiniti is set to 2.
                        Assert.Equal("6 5 2", shown)
                        For Each c In {"o1", "o2", "o3"}
                            Assert.Equal(Card(T, label:="1日前（調整）"), File.ReadAllText(Data(c & ".ini")))
                        Next
                        Assert.Equal(Card(T + 1, label:="1日前（調整）"), File.ReadAllText(Data("o4.ini")))
                        ' o5's file has only a due day and a label, so it is written back with an
                        ' empty mark, an empty answer and interval 0.
                        Assert.Equal(Card(T + 1, "", 0, "1日前（調整）", ""), File.ReadAllText(Data("o5.ini")))
                        Assert.Equal(Card(T), File.ReadAllText(Data("t.ini")))
                        Assert.True(f.Ltyouseityuu.Visible)
                        ' After spreading, o1, o2, o3 and t are due today, which gives 4; List.ini
                        ' still names 7 cards.
                        Assert.Equal("4", f.Lkyou.Text)
                        Assert.Equal("7", f.Lkazu.Text)
                    End Sub, "List.ini", List("o1", "o2", "o3", "o4", "o5", "t", "later"),
                    "o1.ini", Card(T - 3), "o2.ini", Card(T - 3), "o3.ini", Card(T - 2), "o4.ini", Card(T - 2), "o5.ini", T - 1 & vbCrLf & """1日前""" & vbCrLf,
                    "t.ini", Card(T), "later.ini", Card(T + 5))
    End Sub

    <Fact>
    Sub DeleteAllAsksThenRemovesEveryCard()
        Dim T As Long = Today()
        ' Unlicensed, so Start's queued cancel has already closed the key dialog, and the queue
        ' here starts with the delete question.
        Start(False, Sub(f)
                         Answer(Press("No"))
                         f.Button2.PerformClick()
                         ' Answering No leaves both cards counted and both files in place.
                         Assert.Equal("2", f.Lkazu.Text)
                         Assert.True(File.Exists(Data("a.ini")))
                         Answer(Press("Yes"))
                         f.Button2.PerformClick()
                         Assert.Equal({"0", "0", "0"}, {f.Lkazu.Text, f.Lkyou.Text, CStr(f.ListBox1.Items.Count)})
                         Assert.False(File.Exists(Data("a.ini")) Or File.Exists(Data("b.ini")))
                         Assert.Equal("", File.ReadAllText(Data("List.ini")))
                         ' Pro.ini reads exactly as Start wrote it, so deleting every card leaves
                         ' it untouched.
                         Assert.Equal("2" & vbCrLf & "1" & vbCrLf, File.ReadAllText(Data("Pro.ini")))
                     End Sub, "List.ini", List("a", "b"), "a.ini", Card(T), "b.ini", Card(T + 3), "Pro.ini", "2" & vbCrLf & "1" & vbCrLf)
    End Sub
End Class
