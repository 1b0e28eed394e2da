' Extends the WinForms TextBox with per-field input rules and focus styling. Integer properties
' chosen in the designer drive the event handlers. GotFocus applies the IME rule, switches to the
' focus colors and places the caret. LostFocus restores the normal colors. KeyPress moves focus on
' Enter and filters typed characters by the chosen character kind, and TextChanged clears a
' numeric field whose value is zero. SUB_入力規則設定 is shared by GotFocus and ImeModeChanged, so the
' IME mode follows the character kind both when focus arrives and when the user switches it.
Imports System.Windows.Forms
Imports System.Drawing


Partial Public Class UCTL_TXTBOX_10
    Inherits System.Windows.Forms.TextBox
    Private WK_STACK_LEVEL As Integer = 0
	' ************************************************
	' * ユーザーコントロール定義部
    ' *
	' *  ●コントロール用定数
	' ************************************************
	Const WK_可能文字説明 As String = "0:すべて（ﾁｪｯｸなし)" & vbNewLine & "1:数字のみ" & vbNewLine & "2:半角カナのみ" & vbNewLine & "3:全角のみ" & vbNewLine & "4:指定文字(指定文字ﾌﾟﾛﾊﾟﾃで定義した文字のみ)"
	''' <summary>
	''' These strings feed the Description attributes below, so the designer's property grid
	''' explains each integer setting; a value outside the listed ranges matches no Case and changes
	''' nothing.
	''' </summary>
	Const WK_入力時カーソル位置の説明 As String = "0:全選択" & vbNewLine & "1:先頭位置" & vbNewLine & "2:最終位置"
	Const WK_自動カーソル移動の説明 As String = "0:実行キーで次のコントロールへ移動(最終の場合は無視)" & vbNewLine & "1:実行キーで次のコントロールへ移動(最終の場合でも移動)" & vbNewLine & "2:次のコントロールへ移動は行わない"

	' ************************************************
	' * ユーザーコントロール定義部
	' *
	' *  ●コントロール用プロパティ
	' ************************************************
	Private P_通常背景色 As Color = MyBase.BackColor
	''' <summary>
	''' These fields, like the normal back color above, start from the TextBox defaults captured
	''' when the instance is built, so focus causes no visible color change until the properties are
	''' set.
	''' </summary>
	Private P_通常前景色 As Color = MyBase.ForeColor
	Private P_入力時背景色 As Color = MyBase.BackColor
	Private P_入力時前景色 As Color = MyBase.ForeColor
	Private P_入力文字種別 As Integer = 0
	''' <summary>
	''' Only consulted when the character kind is 4; while it is empty, mode 4 rejects every
	''' printable key.
	''' </summary>
	Private P_入力可能文字列 As String = ""
	Private P_入力時カーソル位置 As Integer = 0
	Private P_自動カーソル移動 As Integer = 0

	<System.ComponentModel.Description(WK_可能文字説明)> _
	<System.ComponentModel.DefaultValue(0)> _
	Public Property PRP_入力文字種別() As Integer
		Get
			Return Me.P_入力文字種別
		End Get
		Set(ByVal value As Integer)
			Me.P_入力文字種別 = value
		End Set

	End Property
	<System.ComponentModel.Description(WK_入力時カーソル位置の説明)> _
	<System.ComponentModel.DefaultValue(0)> _
	Public Property PRP_入力時カーソル位置() As Integer
		Get
			Return Me.P_入力時カーソル位置
		End Get
		Set(ByVal value As Integer)
			Me.P_入力時カーソル位置 = value
		End Set

	End Property
	<System.ComponentModel.Description(WK_自動カーソル移動の説明)> _
	<System.ComponentModel.DefaultValue(0)> _
	Public Property PRP_自動カーソル移動() As Integer
		Get
			Return Me.P_自動カーソル移動
		End Get
		Set(ByVal value As Integer)
			Me.P_自動カーソル移動 = value
		End Set

	End Property

	<System.ComponentModel.Description("入力文字種別の指定が「指定文字」の場合に有効")> _
	<System.ComponentModel.DefaultValue("")> _
	Public Property PRP_入力可能文字列() As String
		Get
			Return Me.P_入力可能文字列
		End Get
		Set(ByVal value As String)
			Me.P_入力可能文字列 = value
		End Set
	End Property


	<System.ComponentModel.Description("フォーカス時の背景色を設定します。")> _
	Public Property PRP_入力時背景色() As Color
		Get
			Return Me.P_入力時背景色
		End Get
		Set(ByVal value As Color)
			P_入力時背景色 = value
		End Set
	End Property

	<System.ComponentModel.Description("フォーカス時の文字を設定します。")> _
	Public Property PRP_入力時前景色() As Color
		Get
			Return Me.P_入力時前景色
		End Get
		Set(ByVal value As Color)
			Me.P_入力時前景色 = value
		End Set
	End Property
	<System.ComponentModel.Description("通常の背景色を設定します。")> _
	Public Property PRP_通常背景色() As Color
		Get
			Return Me.P_通常背景色
		End Get
		Set(ByVal value As Color)
			Me.P_通常背景色 = value
		End Set
	End Property
	<System.ComponentModel.Description("通常の文字色を設定します。")> _
	Public Property PRP_通常前景色() As Color
		Get
			Return Me.P_通常前景色
		End Get
		Set(ByVal value As Color)
			Me.P_通常前景色 = value
		End Set
	End Property

	' ************************************************
	' * 再描画処理
	' *
	' *
	' ************************************************
	Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
		MyBase.OnPaint(e)
	End Sub ' OnPaint
    ' ************************************************
    ' * フォーカスを取得した時の処理
    ' ************************************************
    Private Sub TXT_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' 入力規則　実行
        Call SUB_入力規則設定()
        Me.ForeColor = PRP_入力時前景色
        Me.BackColor = PRP_入力時背景色
        Try
            ' A value other than 0 to 2 leaves whatever selection the TextBox already has.
            Select Case PRP_入力時カーソル位置
                Case 0
                    Me.SelectAll()
                    Try
                        ' A ScrollToCaret failure is swallowed here so the colors and selection
                        ' already applied stay in effect; the outer Catch only reports errors from
                        ' setting the selection.
                        Me.ScrollToCaret()
                    Catch ex As Exception
                    End Try
                Case 1
                    ' The length is cleared before the start is moved, because setting
                    ' SelectionStart keeps the current length and would otherwise leave text
                    ' selected.
                    Me.SelectionLength = 0
                    Me.SelectionStart = 0
                    Try
                        Me.ScrollToCaret()
                    Catch ex As Exception
                    End Try
                Case 2
                    Me.SelectionLength = 0
                    ' Text.Length puts the caret after the last character, for example at 5 for a
                    ' five-character value.
                    Me.SelectionStart = Me.Text.Length
                    Try
                        Me.ScrollToCaret()
                    Catch ex As Exception
                    End Try
            End Select
        Catch ex As Exception
            MsgBox("カーソル位置設定エラー MSG=" & ex.Message)
        End Try
    End Sub

    Private Sub TXT_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
    	Me.BackColor = P_通常背景色
    	Me.ForeColor = P_通常前景色
    	' フォーカスを失った時の処理
        If Me.Multiline = True Then
            ' Only a multiline box is reset to its start, so it shows its first lines after focus
            ' leaves instead of wherever editing stopped.
            Me.SelectionLength = 0
            Me.SelectionStart = 0
            Try
                Me.ScrollToCaret()
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub TXT_ImeModeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ImeModeChanged
    	' Reapplies the rule whenever the user changes the IME, so in modes 1, 2 and 3 a switch is
    	' pulled back to an allowed mode.
    	Call SUB_入力規則設定()
    End Sub

    Private Sub SUB_入力規則設定()

        ' Modes 0 and 4 leave the IME as the user set it; only modes 1 to 3 force a mode.
        Select Case PRP_入力文字種別
            Case 0
            Case 1
                Me.ImeMode = Windows.Forms.ImeMode.Disable
            Case 2
                Me.ImeMode = Windows.Forms.ImeMode.KatakanaHalf
            Case 3
                ' Any of the three full-width IME modes is kept as it is; any other mode, such as
                ' Off or a half-width mode, is changed to Hiragana.
                Select Case Me.ImeMode
                    Case Windows.Forms.ImeMode.Hiragana
                    Case Windows.Forms.ImeMode.Katakana
                    Case Windows.Forms.ImeMode.AlphaFull
                    Case Else
                        Me.ImeMode = Windows.Forms.ImeMode.Hiragana
                End Select
            Case 4

        End Select
    End Sub

    Private Sub TXT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim WK_OK As Integer

        ' Enter is dealt with here and returns before the character filters, so it is never
        ' rejected by them.
        If e.KeyChar = ControlChars.Cr Then
            Select Case PRP_自動カーソル移動
                Case 0
                    ' The last argument turns wrap-around off, so on the last tab stop mode 0
                    ' stays put while mode 1 goes back to the first control.
                    Me.FindForm.SelectNextControl(Me, True, True, True, False)
                Case 1
                    Me.FindForm.SelectNextControl(Me, True, True, True, True)
                Case 2
            End Select
            Exit Sub
        End If
        ' Backspace and the other control characters, such as Ctrl+C and Ctrl+V, leave here so
        ' deletion and the clipboard work in every mode. A "." matches the first case and still goes
        ' through the mode check below, so mode 1 rejects it.
        Select Case e.KeyChar
            Case "."
            Case Else
                If Char.IsControl(e.KeyChar) Or e.KeyChar = "."c Then
                    Exit Sub
                End If
        End Select

        Select Case PRP_入力文字種別
            Case 1
                Dim WK_INDEX1 As Integer
                ' KeyChar is a single character, so this loop runs once, and the inner loop
                ' compares that character with each entry of the allowed set.
                For WK_INDEX1 = 0 To e.KeyChar.ToString.Length - 1
                    ' A leading zero is refused: typing 0 into an empty box is dropped, while a 0
                    ' after other digits, as in 10, is accepted.
                    If Me.Text.Length = 0 And e.KeyChar.ToString = "0" Then
                        e.Handled = True
                        Exit Sub
                    End If
                    WK_OK = 0
                    Dim WK_INDEX2 As Integer
                    For WK_INDEX2 = 0 To WK_可変長数字.Length - 1
                        If Mid(e.KeyChar.ToString, WK_INDEX1 + 1, 1) = Mid(WK_可変長数字, WK_INDEX2 + 1, 1) Then
                            WK_OK = 1
                            Exit For
                        End If
                    Next
                    If WK_OK = 0 Then
                        ' Setting Handled stops the TextBox from inserting the character.
                        e.Handled = True
                        Exit Sub
                    End If
                Next
            Case 2
                Dim WK_INDEX1 As Integer
                For WK_INDEX1 = 0 To e.KeyChar.ToString.Length - 1
                    WK_OK = 0
                    Dim WK_INDEX2 As Integer
                    ' The kana set also holds a space, the small kana, the sound marks and the
                    ' long-vowel mark, so all of these pass in mode 2.
                    For WK_INDEX2 = 0 To WK_可変長カナ.Length - 1
                        If Mid(e.KeyChar.ToString, WK_INDEX1 + 1, 1) = Mid(WK_可変長カナ, WK_INDEX2 + 1, 1) Then
                            WK_OK = 1
                            Exit For
                        End If
                    Next
                    If WK_OK = 0 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Next
            Case 3
                Dim WK_INDEX1 As Integer
                For WK_INDEX1 = 0 To e.KeyChar.ToString.Length - 1
                    Dim WK_MOJI As String = e.KeyChar
                    Dim enc As System.Text.Encoding =
                        System.Text.Encoding.GetEncoding("Shift_JIS")
                    ' Shift_JIS encodes full-width characters in two bytes and ASCII or half-width
                    ' kana in one, so for example A (one byte) is dropped and あ (two bytes) is
                    ' kept.
                    If enc.GetByteCount(WK_MOJI) <> 2 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Next
            Case 4
                Dim WK_INDEX1 As Integer
                For WK_INDEX1 = 0 To e.KeyChar.ToString.Length - 1
                    WK_OK = 0
                    Dim WK_INDEX2 As Integer
                    For WK_INDEX2 = 0 To PRP_入力可能文字列.Length - 1
                        If Mid(e.KeyChar.ToString, WK_INDEX1 + 1, 1) = Mid(PRP_入力可能文字列, WK_INDEX2 + 1, 1) Then
                            WK_OK = 1
                            Exit For
                        End If
                    Next
                    If WK_OK = 0 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Next
        End Select

    End Sub

    Private Sub TXT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        Select Case PRP_入力文字種別
            Case 1
                ' This catches zero values that KeyPress cannot stop, such as pasted 000 or 0.0;
                ' clearing the text raises TextChanged again, but an empty string is not numeric,
                ' so the check stops there.
                If IsNumeric(Me.Text) Then
                    If CDbl(Me.Text) = 0 Then
                        Me.Text = ""
                    End If
                End If
        End Select
    End Sub

    Public Sub New()
        MyBase.New()

        'このメソッド呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        '通常色
        Me.BackColor = P_通常背景色
        Me.ForeColor = P_入力時前景色

    End Sub

#Region "文字入力規則定数"
    ''' <summary>
    ''' Mode 1 accepts only these ten digits, with no sign or decimal point, so 1.5 or -3 cannot be
    ''' typed.
    ''' </summary>
    Const WK_可変長数字 = "0123456789"
    Const WK_可変長カナ As String = " ｱｲｳｴｵｶｷｸｹｺｻｼｽｾｿﾀﾁﾂﾃﾄﾅﾆﾇﾈﾉﾊﾋﾌﾍﾎﾏﾐﾑﾒﾓﾔﾕﾖﾗﾘﾙﾚﾛﾜﾝｧｨｩｪｫｯｬｭｮﾞﾟｰ"
#End Region

End Class
