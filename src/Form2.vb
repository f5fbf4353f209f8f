Public Class Form2
    'OKボタンをクリック
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Only a key that the licence check accepts writes 1 into font.ini, which Form1_Load reads
        ' at the next start.
        If TextBox1.Text <> "" AndAlso LicenseCheck.Check(TextBox1.Text) Then
            Kill(CurDir() & "\データ\font.ini")
            FileOpen(1, CurDir() & "\データ\font.ini", OpenMode.Append)
            WriteLine(1, "1")
            FileClose(1)
            MsgBox("ライセンスキーを登録しました。次回の起動から有効になります。", MsgBoxStyle.Information, "登録")
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MsgBox("ライセンスキーが違います", MsgBoxStyle.Exclamation, "注意")
        End If
    End Sub

    'キャンセルボタンをクリック
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
