<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Class-level Dim is Private. An Integer field already starts at 0, so the explicit zeros here
    ''' and below only make that starting value visible.
    ''' </summary>
    Dim annzenn As Integer = 0 '制限時間を無視するために値を返す変数
    Dim kazu As Integer = 0 '単語数
    ''' <summary>
    ''' With no initializer this also starts at 0, so any comparison made before it is first
    ''' assigned sees 0 rather than a card's last interval.
    ''' </summary>
    Dim kankaku As Integer '比較に使う前回の間隔（日数）
    Dim kyounokazu As Integer = 0 '日付ごとの単語数を記録する
    ''' <summary>
    ''' VB takes the upper bound, not the length, so this holds three slots, indexes 0 to 2.
    ''' </summary>
    Dim kakuritu(2) As Integer '出題確率
    ''' <summary>
    ''' Eleven slots, indexes 0 to 10. Ten numbered timed sessions are declared below, each with its
    ''' own hun, Lnokori, start and Timer field.
    ''' </summary>
    Dim jikan(10) As Integer '制限時間
    ''' <summary>
    ''' This starts as Nothing. VB's = comparison treats Nothing like an empty string, but calling a
    ''' member such as Length on it before it is assigned throws.
    ''' </summary>
    Dim a As String '質問用文字列
    ''' <summary>
    ''' A card's file is named after its question, so a question may hold none of the characters that
    ''' a Windows file name refuses, here too: Mono's own list holds only NUL and the slash.
    ''' </summary>
    Dim kinsimoji() As Char = (New String(System.IO.Path.GetInvalidFileNameChars()) & "\/:*?""<>|").ToCharArray() '問題に使えない文字

    ''' <summary>
    ''' InitializeComponent must run first. It creates the controls and assigns the WithEvents
    ''' fields, and only that assignment attaches any Handles handlers.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            ' On the finalizer path disposing is False, so the contained components are left alone
            ' because they may already be finalized. The IsNot Nothing check covers a form whose
            ' container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents start10 As System.Windows.Forms.Button
    Friend WithEvents hun10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents KT10 As System.Windows.Forms.RichTextBox
    Friend WithEvents MT10 As System.Windows.Forms.TextBox
    Friend WithEvents K10 As System.Windows.Forms.Label
    Friend WithEvents M10 As System.Windows.Forms.Label
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Timer10 As System.Windows.Forms.Timer
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lkyou As System.Windows.Forms.Label
    Friend WithEvents 均等化ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ltyouseityuu As System.Windows.Forms.Label
End Class
