''' <summary>
''' Checks how the form behaves with and without a licence, which Start decides by writing font.ini
''' or not before the form is shown. Locked gathers the controls whose Enabled state the licence
''' decides. In unlicensed runs, Start has already queued a cancel for the key dialog that opens at
''' startup, so each test queues only the dialogs its own clicks open.
''' </summary>
Public Class LicenceTests
    ''' <summary>
    ''' Sixteen controls in all, GroupBox3 to GroupBox11 and Button30 to Button36, read by name
    ''' through Field.
    ''' </summary>
    Private Shared Function Locked(ByVal f As Form1) As IEnumerable(Of Control)
        Return {3, 4, 5, 6, 7, 8, 9, 10, 11}.Select(Function(n) CType(Field(f, "GroupBox" & n), Control)).Concat(
               {30, 31, 32, 33, 34, 35, 36}.Select(Function(n) CType(Field(f, "Button" & n), Control)))
    End Function

    <Fact>
    Sub UnlicensedStartOpensKeyDialogAndKeepsLongIntervalsAndSlotsLocked()
        Start(False, Sub(f)
                         Assert.Equal({"ライセンスキー入力 ライセンスキーを入力してください"}, Seen)
                         Assert.All(Locked(f), Sub(c) Assert.False(c.Enabled))
                         Assert.True(f.ライセンスキー入力ToolStripMenuItem.Visible)
                         Answer(Press("キャンセル"))
                         f.ライセンスキー入力ToolStripMenuItem.PerformClick()
                         ' Seen already holds the startup key dialog, so a count of 2 shows the
                         ' menu item opened it exactly once more.
                         Assert.Equal(2, Seen.Count)
                     End Sub)
    End Sub

    <Fact>
    Sub LicensedStartOpensSlotsAndLongIntervalsAndHidesKeyMenu()
        Start(True, Sub(f)
                        Assert.Empty(Seen)
                        Assert.All(Locked(f), Sub(c) Assert.True(c.Enabled))
                        Assert.False(f.ライセンスキー入力ToolStripMenuItem.Visible)
                    End Sub)
    End Sub

    <Fact>
    Sub KeyDialogRefusesAKeyAndAnEmptyKeyAndWritesNothing()
        Start(False, Sub(f)
                         ' Five answers for five dialogs: a wrong key and OK, the warning, an
                         ' empty key and OK, the warning, then cancel on the reopened key dialog.
                         Answer(Press("OK", "ABCD-EFGH-1234"), Press("OK"), Press("OK", ""), Press("OK"), Press("キャンセル"))
                         f.ライセンスキー入力ToolStripMenuItem.PerformClick()
                         Dim key As String = Seen(0)
                         Assert.Equal({key, key, "注意", key, "注意", key}, Seen)
                         Assert.False(f.GroupBox3.Enabled)
                         ' An unlicensed Start writes no font.ini, so this expects the file to be
                         ' present and still empty after both refusals.
                         Assert.Equal("", File.ReadAllText(Data("font.ini")))
                     End Sub)
    End Sub
End Class
