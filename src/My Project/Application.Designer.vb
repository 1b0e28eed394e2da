Option Strict On
Option Explicit On


Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.NAME_ファイル仕分くん.My.Forms.F10_メイン処理
        End Sub
    End Class
End Namespace
