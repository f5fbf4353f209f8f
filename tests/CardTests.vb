''' <summary>
''' Tests drive the flash-card form through Start, which takes a Boolean, a body that receives the
''' form, and pairs of data file name and text written before the form loads. Answer queues button
''' presses, and sometimes typed text, for the dialogs that the next action opens, and Seen.Last()
''' gives the caption of the last dialog shown. Card and List build the text of a card file and of
''' List.ini, so each test compares files byte for byte after clicks and selection changes. Cards
''' are placed relative to the day number T, which decides whether they are due.
''' </summary>
Public Class CardTests
    <Fact>
    Sub ReviewListShowsDueCardsAndCountsAndReloadsForTheDate()
        Dim T As Long = Today()
        Start(False, Sub(f)
                         Assert.Equal({"a", "b"}, f.ListBox1.Items.Cast(Of String))
                         ' Pro.ini holds 10 answered and 8 right, so 8 / 10 gives 80; Lkazu counts
                         ' all three list entries, while Lkyou counts only a and b, which are due
                         ' by T.
                         Assert.Equal({"3", "2", "80"}, {f.Lkazu.Text, f.Lkyou.Text, f.Lkakuritu.Text})
                         Assert.False(f.Ltyouseityuu.Visible)
                         ' Moving the picker two days ahead makes c due as well, so the list
                         ' reloads with three entries and the due count becomes 3.
                         f.k.Value = Now.AddDays(2)
                         Assert.Equal({"a", "b", "c"}, f.ListBox1.Items.Cast(Of String))
                         Assert.Equal("3", f.Lkyou.Text)
                     End Sub, "List.ini", List("a", "b", "c"), "a.ini", Card(T - 1), "b.ini", Card(T), "c.ini", Card(T + 2),
                     "Pro.ini", "10" & vbCrLf & "8" & vbCrLf)
    End Sub

    ' c has no mark and no interval: graded after a, it keeps none of a's three days.
    <Fact>
    Sub SelectingShowsAnswerLastIntervalAndForgottenMark()
        Dim T As Long = Today()
        Start(False, Sub(f)
                         f.ListBox1.SelectedItem = "a"
                         ' The ★ mark in a's card becomes the forgotten message, and its stored
                         ' label becomes the last interval.
                         Assert.Equal({"りんご", "３日前", "前回忘れていました"}, {f.Rkotae.Text, f.zennkai.Text, f.hosi.Text})
                         f.ListBox1.SelectedItem = "b"
                         Assert.Equal({"ans", "1日前", ""}, {f.Rkotae.Text, f.zennkai.Text, f.hosi.Text})
                         f.ListBox1.SelectedItem = "a"
                         f.ListBox1.SelectedItem = "c"
                         f.Button13.PerformClick()
                         ' Button13 is the one-day button, so c becomes due at T + 1, is marked ●
                         ' and keeps interval 1.
                         Assert.Equal(Card(T + 1, "●", 1, "１日前", "x"), File.ReadAllText(Data("c.ini")))
                     End Sub, "List.ini", List("a", "b", "c"), "a.ini", Card(T, "★", 3, "３日前", "りんご"), "b.ini", Card(T),
                     "c.ini", T & vbCrLf & """1日前""" & vbCrLf & """x""" & vbCrLf)
    End Sub

    ' Each button grades a card whose last interval was longer (★, wrong) and one whose last
    ' interval was the same (●, right); with nothing selected it only gives the message.
    <Fact>
    Sub EachIntervalButtonGradesTheSelectedCard()
        Dim T As Long = Today()
        ' Each tuple is the button number, its interval in days and the label written into the
        ' card.
        Dim buttons = {(13, 1, "１日前"), (14, 2, "２日前"), (8, 3, "３日前"), (9, 4, "４日前"), (10, 5, "５日前"), (11, 6, "６日前"), (1, 7, "１週間前"),
                       (30, 14, "２週間前"), (31, 21, "３週間前"), (32, 30, "１ヶ月前"), (33, 60, "２ヶ月前"), (34, 90, "３ヶ月前"), (35, 180, "６ヶ月前"), (36, 365, "１年前")}
        Dim files As New List(Of String) From {"List.ini", List(buttons.SelectMany(Function(b) {"L" & b.Item1, "E" & b.Item1}).ToArray())}
        For Each b In buttons
            ' The L card's last interval is one day longer than the button's, and the E card's
            ' last interval matches it.
            files.AddRange({"L" & b.Item1 & ".ini", Card(T, interval:=b.Item2 + 1), "E" & b.Item1 & ".ini", Card(T, interval:=b.Item2)})
        Next
        Start(True, Sub(f)
                        Dim total As Integer = 0
                        For Each b In buttons
                            Dim button As Button = Field(f, "Button" & b.Item1)
                            f.ListBox1.ClearSelected()
                            Answer(Press("OK"))
                            button.PerformClick()
                            ' With nothing selected, the click only opens a dialog captioned 選択,
                            ' which the queued OK closes.
                            Assert.Equal("選択", Seen.Last())
                            For Each c In {("L", "★", 0), ("E", "●", 1)}
                                f.ListBox1.SelectedItem = c.Item1 & b.Item1
                                button.PerformClick()
                                ' For example, Button14 on L14, whose last interval was 3, writes
                                ' ★, interval 2, ２日前 and due day T + 2.
                                Assert.Equal(Card(T + b.Item2, c.Item2, b.Item2, b.Item3), File.ReadAllText(Data(c.Item1 & b.Item1 & ".ini")))
                                ' Only the E card counts as a right answer.
                                total += c.Item3
                            Next
                            Dim answered As Integer = 2 * (Array.IndexOf(buttons, b) + 1)
                            ' After the k-th button there are 2k answers and k right ones, so the
                            ' third button gives 6 and 3, and accuracy stays at 50.
                            Assert.Equal(answered & vbCrLf & total & vbCrLf, File.ReadAllText(Data("Pro.ini")))
                            Assert.Equal("50", f.Lkakuritu.Text)
                        Next
                        ' Every graded card now falls due after today, so none is due, while all
                        ' 28 stay in the list.
                        Assert.Equal({"0", "28"}, {f.Lkyou.Text, f.Lkazu.Text})
                    End Sub, files.ToArray())
    End Sub

    ' A name with a slash or a question mark can't name a card file, so it is refused like an
    ' existing one.
    <Fact>
    Sub RenameFollowsTheNewNameAndRefusesAnExistingOneOrCancel()
        Dim T As Long = Today()
        Start(False, Sub(f)
                         f.ListBox1.SelectedItem = "a"
                         Answer(Press("OK", "c"))
                         Raise(f.ListBox1, "OnDoubleClick")
                         ' The renamed entry keeps its place in the list box, but List.ini drops a
                         ' and appends c at the end.
                         Assert.Equal({"c", "b"}, f.ListBox1.Items.Cast(Of String))
                         Assert.Equal(List("b", "c"), File.ReadAllText(Data("List.ini")))
                         ' The card's contents move unchanged from a.ini to c.ini.
                         Assert.Equal(Card(T, answer:="x"), File.ReadAllText(Data("c.ini")))
                         Assert.False(File.Exists(Data("a.ini")))
                         ' The second OK closes the warning shown when the new name is already
                         ' taken.
                         Answer(Press("OK", "b"), Press("OK"))
                         Raise(f.ListBox1, "OnDoubleClick")
                         Assert.Equal("警告", Seen.Last())
                         Answer(Press("OK", "x/y"), Press("OK"))
                         Raise(f.ListBox1, "OnDoubleClick")
                         Assert.Equal("注意", Seen.Last())
                         Answer(Press("OK", "a?b"), Press("OK"))
                         Raise(f.ListBox1, "OnDoubleClick")
                         Assert.Equal("注意", Seen.Last())
                         ' Cancel leaves the list, List.ini and both card files as they were.
                         Answer(Press("Cancel"))
                         Raise(f.ListBox1, "OnDoubleClick")
                         Assert.Equal({"c", "b"}, f.ListBox1.Items.Cast(Of String))
                         Assert.Equal(List("b", "c"), File.ReadAllText(Data("List.ini")))
                         Assert.True(File.Exists(Data("c.ini")) And File.Exists(Data("b.ini")))
                     End Sub, "List.ini", List("a", "b"), "a.ini", Card(T, answer:="x"), "b.ini", Card(T))
    End Sub

    <Fact>
    Sub DeleteAsksThenRemovesTheSelectedCard()
        Dim T As Long = Today()
        Start(False, Sub(f)
                         Answer(Press("OK"))
                         f.Button5.PerformClick()
                         ' Deleting with nothing selected only warns.
                         Assert.Equal("注意", Seen.Last())
                         f.ListBox1.SelectedItem = "a"
                         Answer(Press("Yes"))
                         f.Button5.PerformClick()
                         Assert.Equal({"b"}, f.ListBox1.Items.Cast(Of String))
                         ' After the delete, one card remains and it is due, so both counts are 1.
                         Assert.Equal({"1", "1"}, {f.Lkazu.Text, f.Lkyou.Text})
                         Assert.Equal(List("b"), File.ReadAllText(Data("List.ini")))
                         Assert.False(File.Exists(Data("a.ini")))
                     End Sub, "List.ini", List("a", "b"), "a.ini", Card(T), "b.ini", Card(T))
    End Sub

    <Fact>
    Sub LearnAgainMovesTheCardIntoTheFirstEmptySlot()
        Dim T As Long = Today()
        Dim files = {"List.ini", List("a", "b"), "a.ini", Card(T, answer:="x"), "b.ini", Card(T)}
        Start(True, Sub(f)
                        f.MT1.Text = "busy"
                        f.ListBox1.SelectedItem = "a"
                        Answer(Press("Yes"))
                        f.Button18.PerformClick()
                        ' Slot 1 already holds text, so the card's question and answer go to slot
                        ' 2.
                        Assert.Equal({"a", "x"}, {f.MT2.Text, f.KT2.Text})
                        Assert.Equal({"b"}, f.ListBox1.Items.Cast(Of String))
                        Assert.Equal(List("b"), File.ReadAllText(Data("List.ini")))
                        Assert.False(File.Exists(Data("a.ini")))
                        Assert.Equal({"1", "1"}, {f.Lkazu.Text, f.Lkyou.Text})
                        ' Moving a card back to learning records one answer and no right one.
                        Assert.Equal("1" & vbCrLf & "0" & vbCrLf, File.ReadAllText(Data("Pro.ini")))
                        ' Clearing the slot leaves the unsaved-question check nothing to ask when
                        ' the form closes.
                        f.MT2.Text = ""
                    End Sub, files)
        ' Unlicensed, only slot 1 is tried: with it taken there is no room and nothing changes.
        Start(False, Sub(f)
                         f.MT1.Text = "busy"
                         f.ListBox1.SelectedItem = "a"
                         Answer(Press("Yes"), Press("OK"))
                         f.Button18.PerformClick()
                         ' With slot 1 taken there is no room, so a warning is shown and the list
                         ' and card file stay unchanged.
                         Assert.Equal("警告", Seen.Last())
                         Assert.Equal("", f.MT2.Text)
                         Assert.Equal(List("a", "b"), File.ReadAllText(Data("List.ini")))
                         Assert.Equal(Card(T, answer:="x"), File.ReadAllText(Data("a.ini")))
                         f.MT1.Text = ""
                     End Sub, files)
    End Sub

    <Fact>
    Sub ResetAccuracyAsksThenDropsTheCounts()
        Start(False, Sub(f)
                         ' 3 right out of 4 answered gives 75.
                         Assert.Equal("75", f.Lkakuritu.Text)
                         Answer(Press("No"))
                         f.Button17.PerformClick()
                         Assert.Equal("75", f.Lkakuritu.Text)
                         Answer(Press("Yes"))
                         f.Button17.PerformClick()
                         Assert.Equal("0", f.Lkakuritu.Text)
                         ' Yes deletes Pro.ini rather than writing zeros into it.
                         Assert.False(File.Exists(Data("Pro.ini")))
                         Answer(Press("Yes"))
                         ' A second reset with no Pro.ini present still shows 0 and raises no
                         ' error.
                         f.Button17.PerformClick()
                         Assert.Equal("0", f.Lkakuritu.Text)
                     End Sub, "Pro.ini", "4" & vbCrLf & "3" & vbCrLf)
    End Sub

    <Fact>
    Sub ClosingWithAnUnsavedQuestionAsksAndCancelKeepsTheWindow()
        Start(False, Sub(f)
                         f.MT3.Text = "unsaved"
                         Answer(Press("Cancel"))
                         ' Cancel on the 確認 dialog keeps the form open.
                         f.Close()
                         Assert.Equal("確認", Seen.Last())
                         Assert.False(f.IsDisposed)
                         Answer(Press("OK"))
                         ' OK lets the close go ahead and the form is disposed.
                         f.Close()
                         Assert.True(f.IsDisposed)
                     End Sub)
    End Sub
End Class
