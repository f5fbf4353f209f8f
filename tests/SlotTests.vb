''' <summary>
''' Exercises the ten card slots by control name, because each slot's controls follow a numbered
''' pattern with exceptions: the add buttons listed in Adds, k9 for slot 9, and no number on slot
''' 1's label and minute box. The add tests type into the MT and KT boxes, then check the card file
''' named after the question, and List.ini. The countdown test stops each slot's timer and raises
''' OnTick by hand, so every second is stepped exactly instead of waited out. Wave builds the sound
''' file that setting.ini points to.
''' </summary>
Public Class SlotTests
    ' The add button of each slot, 1 to 10.
    Private Shared ReadOnly Adds() As String = {"Button7", "Button20", "Button19", "Button21", "Button22", "Button3", "Button4", "Button6", "Button12", "Button15"}

    <Fact>
    Sub EachSlotAddsItsCard()
        Start(True, Sub(f)
                        For n As Integer = 1 To 10
                            Field(f, "MT" & n).Text = "q" & n
                            Field(f, "KT" & n).Text = "a" & n
                            Answer(Press("Yes"))
                            Field(f, Adds(n - 1)).PerformClick()
                            ' A new card is due tomorrow, with Card's default mark, interval and
                            ' label and the slot's answer; the question appears only as the file
                            ' name.
                            Assert.Equal(Card(Today() + 1, answer:="a" & n), File.ReadAllText(Data("q" & n & ".ini")))
                            Assert.Equal("", Field(f, "MT" & n).Text)
                            ' Lkazu rising by one for each slot shows that every add was counted.
                            Assert.Equal(CStr(n), f.Lkazu.Text)
                        Next
                        ' The questions are listed in the order they were added, q1 to q10.
                        Assert.Equal(List(Enumerable.Range(1, 10).Select(Function(n) "q" & n).ToArray()), File.ReadAllText(Data("List.ini")))
                    End Sub)
    End Sub

    ' A question is the name of its card's file, so one with a slash, a backslash or a quote is
    ' refused too.
    <Fact>
    Sub EachSlotRefusesAnEmptyQuestionAndAnExistingName()
        Start(True, Sub(f)
                        For n As Integer = 1 To 10
                            ' The first press finds an empty question box; each refusal shows 注意,
                            ' and the name old, which already exists, shows 警告, making forty
                            ' dialogs in all.
                            Answer(Press("OK"))
                            Field(f, Adds(n - 1)).PerformClick()
                            Field(f, "MT" & n).Text = If(n Mod 2 = 0, "a/b", "a\b")
                            Answer(Press("OK"))
                            Field(f, Adds(n - 1)).PerformClick()
                            Field(f, "MT" & n).Text = "say ""hi"""
                            Answer(Press("OK"))
                            Field(f, Adds(n - 1)).PerformClick()
                            Field(f, "MT" & n).Text = "old"
                            Answer(Press("OK"))
                            Field(f, Adds(n - 1)).PerformClick()
                            ' A refused name stays in the box instead of being cleared.
                            Assert.Equal("old", Field(f, "MT" & n).Text)
                        Next
                        Assert.Equal(Enumerable.Repeat({"注意", "注意", "注意", "警告"}, 10).SelectMany(Function(x) x), Seen)
                        Assert.Equal(List("old"), File.ReadAllText(Data("List.ini")))
                        ' Nothing was added, so List.ini still names only old and the count stays
                        ' 1.
                        Assert.Equal("1", f.Lkazu.Text)
                    End Sub, "List.ini", List("old"), "old.ini", Card(5))
    End Sub

    ' Each slot counts one minute down; the setting names a missing sound in odd slots and an
    ' existing one in even slots.
    <Fact>
    Sub EachSlotCountsDownThenShowsQuestionThenAnswer()
        Dim wav As String = Path.Combine(Path.GetTempPath(), "alarm.wav")
        File.WriteAllBytes(wav, Wave())
        Start(True, Sub(f)
                        For n As Integer = 1 To 10
                            ' Rewritten before every slot, so both a missing sound and an existing
                            ' one are met five times.
                            File.WriteAllText(Data("setting.ini"), """" & If(n Mod 2 = 0, wav, "/nowhere.wav") & """" & vbCrLf)
                            Dim s As String = If(n = 1, "", CStr(n))
                            Dim start As Button = Field(f, "start" & n), tm As Timer = Field(f, "Timer" & n)
                            Dim M As Control = Field(f, "M" & n), K As Control = Field(f, If(n = 9, "k9", "K" & n))
                            Dim nokori As Label = Field(f, "Lnokori" & s)
                            CType(Field(f, "hun" & s), NumericUpDown).Value = 1
                            start.PerformClick()
                            Assert.True(tm.Enabled)
                            ' Stopped after the Enabled check, so real ticks cannot add to the
                            ' ones Raise sends through OnTick to the Tick handler.
                            tm.Stop()
                            Raise(tm, "OnTick")
                            Assert.False(M.Visible Or K.Visible)
                            ' With the minute box at 1, one tick leaves 59 seconds.
                            Assert.Equal("残り：0時間0分59秒", nokori.Text)
                            ' Sixty more ticks take the countdown past zero, which shows the
                            ' question, keeps the answer hidden and turns the label red.
                            For i As Integer = 1 To 60
                                Raise(tm, "OnTick")
                            Next
                            Assert.True(M.Visible)
                            Assert.False(K.Visible)
                            Assert.Equal(Drawing.Color.Red, nokori.ForeColor)
                            ' Pressing start a second time shows the answer, hides the
                            ' remaining-time label and sets the button to 暗記スタート.
                            start.PerformClick()
                            Assert.True(K.Visible)
                            Assert.False(nokori.Visible)
                            Assert.Equal("暗記スタート", start.Text)
                        Next
                    End Sub)
    End Sub

    ' A short silent PCM wave file.
    Friend Shared Function Wave() As Byte()
        Dim m As New MemoryStream(), w As New BinaryWriter(m)
        ' The RIFF size, 36 plus 800, counts everything after the size field: the rest of the
        ' header and the data bytes.
        w.Write("RIFF".ToCharArray()) : w.Write(36 + 800) : w.Write("WAVEfmt ".ToCharArray())
        ' The format chunk has 16 bytes: PCM, one channel, 8000 samples and 8000 bytes a second,
        ' 1-byte blocks and 8 bits per sample.
        w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(8000) : w.Write(8000) : w.Write(CShort(1)) : w.Write(CShort(8))
        ' In 8-bit PCM, 128 is the midpoint, so 800 such bytes give a tenth of a second of
        ' silence.
        w.Write("data".ToCharArray()) : w.Write(800) : w.Write(Enumerable.Repeat(CByte(128), 800).ToArray())
        Return m.ToArray()
    End Function
End Class
