Imports System.Reflection
Imports スーパー単語カード.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs a test against the program's own default instance Form1, on a UI thread of its own, with a
' fresh データ folder under a temporary current directory. Modal dialogs are answered in order by
' the steps that Answer queues.
Module Helpers
    Private steps As New Queue(Of Action(Of Form))
    Private WithEvents answerer As Timer
    Private last As Form
    ' Every dialog answered, as its title and its labels (Mono paints a message box's text itself).
    Friend Seen As New List(Of String)

    Function Data(ByVal name As String) As String
        Return Path.Combine(CurDir(), "データ", name)
    End Function

    ' Today's day number, as the program counts it from 2009/1/1.
    Function Today() As Long
        Return DateDiff(DateInterval.Day, #1/1/2009#, Now)
    End Function

    ' A card file as the program writes it.
    Function Card(ByVal due As Long, Optional ByVal mark As String = "●", Optional ByVal interval As Integer = 1, Optional ByVal label As String = "1日前", Optional ByVal answer As String = "ans") As String
        Return due & vbCrLf & """" & label & """" & vbCrLf & """" & answer & """" & vbCrLf & """" & mark & """" & vbCrLf & interval & vbCrLf
    End Function

    Function List(ParamArray names() As String) As String
        Return String.Concat(names.Select(Function(n) """" & n & """" & vbCrLf))
    End Function

    ' Starts the program; files are pairs of a name under データ and its content, written first.
    Sub Start(ByVal licensed As Boolean, ByVal body As Action(Of Form1), ParamArray files() As String)
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(folder, "データ"))
        ChDir(folder)
        If licensed Then File.WriteAllText(Data("font.ini"), """1""" & vbCrLf)
        For i As Integer = 0 To files.Length - 1 Step 2
            File.WriteAllText(Data(files(i)), files(i + 1))
        Next
        Dim failure As Exception = Nothing
        Dim t As New Threading.Thread(
            Sub()
                Try
                    steps.Clear()
                    last = Nothing
                    Seen.Clear()
                    answerer = New Timer With {.Interval = 20}
                    If Not licensed Then Answer(Press("キャンセル"))
                    Dim f As Form1 = MyProject.Forms.Form1
                    f.Show()
                    body(f)
                    Assert.Empty(steps)
                    answerer.Dispose()
                    f.Dispose()
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub)
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        If Not t.Join(60000) Then failure = New TimeoutException("a dialog was left open")
        ChDir(Path.GetTempPath())
        Directory.Delete(folder, True)
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    ' Queues what to do with each of the next modal dialogs, in order.
    Sub Answer(ParamArray actions() As Action(Of Form))
        For Each a In actions
            steps.Enqueue(a)
        Next
        last = Nothing
        answerer.Start()
    End Sub

    ' Fills the dialog's first empty box (or text box) with text, then clicks the button.
    Function Press(ByVal button As String, Optional ByVal text As String = Nothing) As Action(Of Form)
        Return Sub(d)
                   Dim target As Button = Nothing
                   For Each c As Control In All(d)
                       If text IsNot Nothing AndAlso (TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso c.Text = "")) Then c.Text = text : text = Nothing
                       If TypeOf c Is Button AndAlso c.Text = button Then target = c
                   Next
                   target.PerformClick()
               End Sub
    End Function

    Function All(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(All(c)))
    End Function

    Private Sub answerer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles answerer.Tick
        If steps.Count = 0 Then answerer.Stop() : Return
        If last IsNot Nothing AndAlso Not last.Visible Then last = Nothing
        Dim d As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
        If d Is Nothing OrElse d Is last Then Return
        last = d
        Seen.Add(d.Text & String.Concat(All(d).Where(Function(c) TypeOf c Is Label).Select(Function(c) " " & c.Text)))
        Dim s = steps.Dequeue()
        d.BeginInvoke(Sub() s(d))
    End Sub

    ' Raises an event that no public member raises, such as a timer's Tick or a double-click.
    Sub Raise(ByVal target As Object, ByVal method As String)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {EventArgs.Empty})
    End Sub

    ' The control of the form with this name, such as MT3 or Timer3.
    Function Field(ByVal f As Form1, ByVal name As String) As Object
        Return GetType(Form1).GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(f)
    End Function
End Module
