' Shows the progress of a long task: the caller first sets a caption and maximum, then reports
' values, and each call pumps messages so the form repaints mid-task.
Imports System.Windows.Forms
Imports System
Public Class FSUB_状況表示サブ

    Public Sub FUNC_最大値設定(ByVal 処理名 As String, ByVal 最大値 As Integer)
        Me.Activate()
        Me.LAB_処理コメント.Text = 処理名
        Me.ProgressBar.Maximum = 最大値
        Me.ProgressBar.Minimum = 0
        Me.LAB_パーセント.Text = ""
        Me.ProgressBar.Refresh()
        Me.Refresh()
        Application.DoEvents()

    End Sub
    Public Sub FUNC_現在値設定(ByVal 現在値 As Integer)
        Me.ProgressBar.Value = 現在値
        Try
            ' The division yields a Double, so 30 of 120 shows "25 %", while 1 of 3 shows the
            ' fraction unrounded.
            Me.LAB_パーセント.Text = CType(Me.ProgressBar.Value * 100 / Me.ProgressBar.Maximum, String) + " %"
        Catch ex As Exception
            Me.LAB_パーセント.Text = ""
        End Try
        Me.ProgressBar.Refresh()
        Application.DoEvents()

    End Sub

    Sub New()

        'この呼び出しは、Windows フォーム デザイナーで必要とされています。
        InitializeComponent()
        Me.LAB_処理コメント.Text = ""
        ' InitializeComponent() 呼び出しの後で初期化を追加します

    End Sub
End Class
