<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FSUB_状況表示サブ
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FSUB_状況表示サブ))
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.LAB_処理コメント = New System.Windows.Forms.Label()
        Me.LAB_パーセント = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(35, 34)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(313, 23)
        Me.ProgressBar.Step = 1
        Me.ProgressBar.TabIndex = 0
        '
        'LAB_処理コメント
        '
        Me.LAB_処理コメント.Location = New System.Drawing.Point(35, 16)
        Me.LAB_処理コメント.Name = "LAB_処理コメント"
        Me.LAB_処理コメント.Size = New System.Drawing.Size(223, 14)
        Me.LAB_処理コメント.TabIndex = 1
        Me.LAB_処理コメント.Text = "ｘｘ処理を実行中...."
        '
        'LAB_パーセント
        '
        Me.LAB_パーセント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LAB_パーセント.ForeColor = System.Drawing.Color.Navy
        Me.LAB_パーセント.Location = New System.Drawing.Point(290, 60)
        Me.LAB_パーセント.Name = "LAB_パーセント"
        Me.LAB_パーセント.Size = New System.Drawing.Size(58, 18)
        Me.LAB_パーセント.TabIndex = 2
        Me.LAB_パーセント.Text = "20%"
        Me.LAB_パーセント.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FSUB_状況表示サブ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(386, 107)
        Me.ControlBox = False
        Me.Controls.Add(Me.LAB_パーセント)
        Me.Controls.Add(Me.LAB_処理コメント)
        Me.Controls.Add(Me.ProgressBar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FSUB_状況表示サブ"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "進行状況"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LAB_処理コメント As System.Windows.Forms.Label
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents LAB_パーセント As System.Windows.Forms.Label
End Class
