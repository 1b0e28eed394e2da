<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCTL_BTN_90
    Inherits System.Windows.Forms.Control

    'コントロールがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows コンポーネント デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows コンポーネント デザイナで必要です。
    'このプロシージャはコンポーネント デザイナを使用して変更できます。  
    'コード エディタはこのプロシージャを使用してコンポーネントを変更しないで下さい.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'UCTL_BTN_90
        '
        Me.ResumeLayout(False)

    End Sub

End Class
