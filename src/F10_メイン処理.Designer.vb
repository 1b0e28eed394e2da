<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F10_メイン処理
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F10_メイン処理))
        Me.BTN_閉じる = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CHK_動画フォルダのクリア = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BTN_使い方 = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.RBTN_画像_形式2 = New System.Windows.Forms.RadioButton()
        Me.RBTN_画像_形式1 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BTN_動画保存先フォルダ = New System.Windows.Forms.Button()
        Me.BTN_動画仕分の実行 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LAB_動画格納フォルダ = New System.Windows.Forms.Label()
        Me.LAB_動画保存先フォルダ = New System.Windows.Forms.Label()
        Me.BTN_動画格納フォルダ = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BTN_実行 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BTN_画像格納フォルダ = New System.Windows.Forms.Button()
        Me.LAB_画像保存先フォルダ = New System.Windows.Forms.Label()
        Me.CHK_画像フォルダのクリア = New System.Windows.Forms.CheckBox()
        Me.BTN_画像保存先フォルダ = New System.Windows.Forms.Button()
        Me.LAB_画像格納フォルダ = New System.Windows.Forms.Label()
        Me.TXT_動画拡張子_09 = New NAME_ファイル仕分くん.UCTL_TXTBOX_10()
        Me.TXT_動画拡張子_08 = New NAME_ファイル仕分くん.UCTL_TXTBOX_10()
        Me.TXT_動画拡張子_07 = New NAME_ファイル仕分くん.UCTL_TXTBOX_10()
        Me.TXT_動画拡張子_06 = New NAME_ファイル仕分くん.UCTL_TXTBOX_10()
        Me.TXT_動画拡張子_05 = New NAME_ファイル仕分くん.UCTL_TXTBOX_10()
        Me.TXT_動画拡張子_01 = New NAME_ファイル仕分くん.UCTL_TXTBOX_10()
        Me.TXT_動画拡張子_02 = New NAME_ファイル仕分くん.UCTL_TXTBOX_10()
        Me.TXT_動画拡張子_04 = New NAME_ファイル仕分くん.UCTL_TXTBOX_10()
        Me.TXT_動画拡張子_03 = New NAME_ファイル仕分くん.UCTL_TXTBOX_10()
        Me.TXT_画像拡張子_09 = New NAME_ファイル仕分くん.UCTL_TXTBOX_10()
        Me.TXT_画像拡張子_08 = New NAME_ファイル仕分くん.UCTL_TXTBOX_10()
        Me.TXT_画像拡張子_07 = New NAME_ファイル仕分くん.UCTL_TXTBOX_10()
        Me.TXT_画像拡張子_05 = New NAME_ファイル仕分くん.UCTL_TXTBOX_10()
        Me.TXT_画像拡張子_06 = New NAME_ファイル仕分くん.UCTL_TXTBOX_10()
        Me.TXT_画像拡張子_01 = New NAME_ファイル仕分くん.UCTL_TXTBOX_10()
        Me.TXT_画像拡張子_02 = New NAME_ファイル仕分くん.UCTL_TXTBOX_10()
        Me.TXT_画像拡張子_04 = New NAME_ファイル仕分くん.UCTL_TXTBOX_10()
        Me.TXT_画像拡張子_03 = New NAME_ファイル仕分くん.UCTL_TXTBOX_10()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BTN_閉じる
        '
        Me.BTN_閉じる.AutoSize = True
        Me.BTN_閉じる.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BTN_閉じる.Location = New System.Drawing.Point(964, 651)
        Me.BTN_閉じる.Name = "BTN_閉じる"
        Me.BTN_閉じる.Size = New System.Drawing.Size(83, 34)
        Me.BTN_閉じる.TabIndex = 10
        Me.BTN_閉じる.TabStop = False
        Me.BTN_閉じる.Text = "終了"
        Me.BTN_閉じる.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(262, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(4)
        Me.Label4.Size = New System.Drawing.Size(784, 89)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "◆ファイル名や更新日付を元に日付別のフォルダに画像・動画ファイルを格納します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "◆撮影日はファイル名( YYYYMMDD)より取得を行い、エラーとなった場合はフ" & _
            "ァイルの更新日付を撮影日としています。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "◆入力ファイルは削除されません。   " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "◆保存先に同一ファ" & _
            "イルがある場合、更新日時が異なる場合のみ上書きします。   "
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(9, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(248, 66)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "【 ファイルの仕分け 】 "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CHK_動画フォルダのクリア
        '
        Me.CHK_動画フォルダのクリア.AutoSize = True
        Me.CHK_動画フォルダのクリア.BackColor = System.Drawing.Color.Transparent
        Me.CHK_動画フォルダのクリア.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CHK_動画フォルダのクリア.Location = New System.Drawing.Point(695, 97)
        Me.CHK_動画フォルダのクリア.Name = "CHK_動画フォルダのクリア"
        Me.CHK_動画フォルダのクリア.Size = New System.Drawing.Size(315, 22)
        Me.CHK_動画フォルダのクリア.TabIndex = 26
        Me.CHK_動画フォルダのクリア.TabStop = False
        Me.CHK_動画フォルダのクリア.Text = "保存先フォルダ内をクリア後、仕分処理を実行する。"
        Me.CHK_動画フォルダのクリア.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.BTN_使い方)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.BTN_閉じる)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1064, 691)
        Me.Panel1.TabIndex = 17
        '
        'BTN_使い方
        '
        Me.BTN_使い方.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.BTN_使い方.Location = New System.Drawing.Point(968, 140)
        Me.BTN_使い方.Name = "BTN_使い方"
        Me.BTN_使い方.Size = New System.Drawing.Size(79, 29)
        Me.BTN_使い方.TabIndex = 39
        Me.BTN_使い方.TabStop = False
        Me.BTN_使い方.Text = "使い方"
        Me.BTN_使い方.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.RBTN_画像_形式2)
        Me.Panel5.Controls.Add(Me.RBTN_画像_形式1)
        Me.Panel5.Location = New System.Drawing.Point(576, 135)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(376, 36)
        Me.Panel5.TabIndex = 30
        '
        'RBTN_画像_形式2
        '
        Me.RBTN_画像_形式2.AutoSize = True
        Me.RBTN_画像_形式2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RBTN_画像_形式2.Location = New System.Drawing.Point(161, 6)
        Me.RBTN_画像_形式2.Name = "RBTN_画像_形式2"
        Me.RBTN_画像_形式2.Size = New System.Drawing.Size(196, 24)
        Me.RBTN_画像_形式2.TabIndex = 1
        Me.RBTN_画像_形式2.Text = "YYYYMMDD(例:20990131)"
        Me.RBTN_画像_形式2.UseVisualStyleBackColor = True
        '
        'RBTN_画像_形式1
        '
        Me.RBTN_画像_形式1.AutoSize = True
        Me.RBTN_画像_形式1.Checked = True
        Me.RBTN_画像_形式1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RBTN_画像_形式1.Location = New System.Drawing.Point(14, 6)
        Me.RBTN_画像_形式1.Name = "RBTN_画像_形式1"
        Me.RBTN_画像_形式1.Size = New System.Drawing.Size(130, 24)
        Me.RBTN_画像_形式1.TabIndex = 0
        Me.RBTN_画像_形式1.TabStop = True
        Me.RBTN_画像_形式1.Text = "2019年01月01日"
        Me.RBTN_画像_形式1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(12, 396)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 42)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "【動画】"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label7)
        Me.Panel6.Controls.Add(Me.BTN_動画保存先フォルダ)
        Me.Panel6.Controls.Add(Me.BTN_動画仕分の実行)
        Me.Panel6.Controls.Add(Me.Panel3)
        Me.Panel6.Controls.Add(Me.LAB_動画格納フォルダ)
        Me.Panel6.Controls.Add(Me.LAB_動画保存先フォルダ)
        Me.Panel6.Controls.Add(Me.CHK_動画フォルダのクリア)
        Me.Panel6.Controls.Add(Me.BTN_動画格納フォルダ)
        Me.Panel6.Location = New System.Drawing.Point(12, 437)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1035, 208)
        Me.Panel6.TabIndex = 33
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(26, 115)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(547, 19)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "※対象のファイル拡張子(動画として認識できないファイルは除外されます）"
        '
        'BTN_動画保存先フォルダ
        '
        Me.BTN_動画保存先フォルダ.AutoSize = True
        Me.BTN_動画保存先フォルダ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.BTN_動画保存先フォルダ.Location = New System.Drawing.Point(22, 60)
        Me.BTN_動画保存先フォルダ.Name = "BTN_動画保存先フォルダ"
        Me.BTN_動画保存先フォルダ.Size = New System.Drawing.Size(160, 35)
        Me.BTN_動画保存先フォルダ.TabIndex = 22
        Me.BTN_動画保存先フォルダ.TabStop = False
        Me.BTN_動画保存先フォルダ.Text = "保存先フォルダ(出力先)"
        Me.BTN_動画保存先フォルダ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_動画保存先フォルダ.UseVisualStyleBackColor = True
        '
        'BTN_動画仕分の実行
        '
        Me.BTN_動画仕分の実行.AutoSize = True
        Me.BTN_動画仕分の実行.Font = New System.Drawing.Font("メイリオ", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BTN_動画仕分の実行.Location = New System.Drawing.Point(863, 127)
        Me.BTN_動画仕分の実行.Name = "BTN_動画仕分の実行"
        Me.BTN_動画仕分の実行.Size = New System.Drawing.Size(158, 68)
        Me.BTN_動画仕分の実行.TabIndex = 30
        Me.BTN_動画仕分の実行.TabStop = False
        Me.BTN_動画仕分の実行.Text = "実行"
        Me.BTN_動画仕分の実行.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.TXT_動画拡張子_09)
        Me.Panel3.Controls.Add(Me.TXT_動画拡張子_08)
        Me.Panel3.Controls.Add(Me.TXT_動画拡張子_07)
        Me.Panel3.Controls.Add(Me.TXT_動画拡張子_06)
        Me.Panel3.Controls.Add(Me.TXT_動画拡張子_05)
        Me.Panel3.Controls.Add(Me.TXT_動画拡張子_01)
        Me.Panel3.Controls.Add(Me.TXT_動画拡張子_02)
        Me.Panel3.Controls.Add(Me.TXT_動画拡張子_04)
        Me.Panel3.Controls.Add(Me.TXT_動画拡張子_03)
        Me.Panel3.Location = New System.Drawing.Point(23, 137)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(575, 45)
        Me.Panel3.TabIndex = 28
        '
        'LAB_動画格納フォルダ
        '
        Me.LAB_動画格納フォルダ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LAB_動画格納フォルダ.BackColor = System.Drawing.SystemColors.Window
        Me.LAB_動画格納フォルダ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LAB_動画格納フォルダ.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LAB_動画格納フォルダ.ForeColor = System.Drawing.Color.Black
        Me.LAB_動画格納フォルダ.Location = New System.Drawing.Point(182, 17)
        Me.LAB_動画格納フォルダ.Name = "LAB_動画格納フォルダ"
        Me.LAB_動画格納フォルダ.Size = New System.Drawing.Size(828, 32)
        Me.LAB_動画格納フォルダ.TabIndex = 20
        Me.LAB_動画格納フォルダ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LAB_動画保存先フォルダ
        '
        Me.LAB_動画保存先フォルダ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LAB_動画保存先フォルダ.BackColor = System.Drawing.SystemColors.Window
        Me.LAB_動画保存先フォルダ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LAB_動画保存先フォルダ.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LAB_動画保存先フォルダ.Location = New System.Drawing.Point(182, 62)
        Me.LAB_動画保存先フォルダ.Name = "LAB_動画保存先フォルダ"
        Me.LAB_動画保存先フォルダ.Size = New System.Drawing.Size(828, 32)
        Me.LAB_動画保存先フォルダ.TabIndex = 23
        Me.LAB_動画保存先フォルダ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_動画格納フォルダ
        '
        Me.BTN_動画格納フォルダ.AutoSize = True
        Me.BTN_動画格納フォルダ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.BTN_動画格納フォルダ.Location = New System.Drawing.Point(22, 16)
        Me.BTN_動画格納フォルダ.Name = "BTN_動画格納フォルダ"
        Me.BTN_動画格納フォルダ.Size = New System.Drawing.Size(160, 35)
        Me.BTN_動画格納フォルダ.TabIndex = 21
        Me.BTN_動画格納フォルダ.TabStop = False
        Me.BTN_動画格納フォルダ.Text = "動画フォルダ（入力)"
        Me.BTN_動画格納フォルダ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_動画格納フォルダ.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(12, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(107, 40)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "【画像】"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(573, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(219, 24)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "撮影日フォルダの形式"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.BTN_実行)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.Panel2)
        Me.Panel4.Controls.Add(Me.BTN_画像格納フォルダ)
        Me.Panel4.Controls.Add(Me.LAB_画像保存先フォルダ)
        Me.Panel4.Controls.Add(Me.CHK_画像フォルダのクリア)
        Me.Panel4.Controls.Add(Me.BTN_画像保存先フォルダ)
        Me.Panel4.Controls.Add(Me.LAB_画像格納フォルダ)
        Me.Panel4.Location = New System.Drawing.Point(12, 175)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1035, 208)
        Me.Panel4.TabIndex = 29
        '
        'BTN_実行
        '
        Me.BTN_実行.AutoSize = True
        Me.BTN_実行.Font = New System.Drawing.Font("メイリオ", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BTN_実行.Location = New System.Drawing.Point(863, 126)
        Me.BTN_実行.Name = "BTN_実行"
        Me.BTN_実行.Size = New System.Drawing.Size(158, 68)
        Me.BTN_実行.TabIndex = 8
        Me.BTN_実行.TabStop = False
        Me.BTN_実行.Text = "実行"
        Me.BTN_実行.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(19, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(547, 19)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "※対象のファイル拡張子(画像として認識できないファイルは除外されます）"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TXT_画像拡張子_09)
        Me.Panel2.Controls.Add(Me.TXT_画像拡張子_08)
        Me.Panel2.Controls.Add(Me.TXT_画像拡張子_07)
        Me.Panel2.Controls.Add(Me.TXT_画像拡張子_05)
        Me.Panel2.Controls.Add(Me.TXT_画像拡張子_06)
        Me.Panel2.Controls.Add(Me.TXT_画像拡張子_01)
        Me.Panel2.Controls.Add(Me.TXT_画像拡張子_02)
        Me.Panel2.Controls.Add(Me.TXT_画像拡張子_04)
        Me.Panel2.Controls.Add(Me.TXT_画像拡張子_03)
        Me.Panel2.Location = New System.Drawing.Point(22, 120)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(546, 45)
        Me.Panel2.TabIndex = 24
        '
        'BTN_画像格納フォルダ
        '
        Me.BTN_画像格納フォルダ.AutoSize = True
        Me.BTN_画像格納フォルダ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BTN_画像格納フォルダ.Location = New System.Drawing.Point(22, 15)
        Me.BTN_画像格納フォルダ.Name = "BTN_画像格納フォルダ"
        Me.BTN_画像格納フォルダ.Size = New System.Drawing.Size(160, 35)
        Me.BTN_画像格納フォルダ.TabIndex = 2
        Me.BTN_画像格納フォルダ.TabStop = False
        Me.BTN_画像格納フォルダ.Text = "画像フォルダ(入力)"
        Me.BTN_画像格納フォルダ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_画像格納フォルダ.UseVisualStyleBackColor = True
        '
        'LAB_画像保存先フォルダ
        '
        Me.LAB_画像保存先フォルダ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LAB_画像保存先フォルダ.BackColor = System.Drawing.SystemColors.Window
        Me.LAB_画像保存先フォルダ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LAB_画像保存先フォルダ.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LAB_画像保存先フォルダ.Location = New System.Drawing.Point(182, 58)
        Me.LAB_画像保存先フォルダ.Name = "LAB_画像保存先フォルダ"
        Me.LAB_画像保存先フォルダ.Size = New System.Drawing.Size(828, 32)
        Me.LAB_画像保存先フォルダ.TabIndex = 6
        Me.LAB_画像保存先フォルダ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CHK_画像フォルダのクリア
        '
        Me.CHK_画像フォルダのクリア.AutoSize = True
        Me.CHK_画像フォルダのクリア.BackColor = System.Drawing.Color.Transparent
        Me.CHK_画像フォルダのクリア.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CHK_画像フォルダのクリア.Location = New System.Drawing.Point(706, 93)
        Me.CHK_画像フォルダのクリア.Name = "CHK_画像フォルダのクリア"
        Me.CHK_画像フォルダのクリア.Size = New System.Drawing.Size(315, 22)
        Me.CHK_画像フォルダのクリア.TabIndex = 7
        Me.CHK_画像フォルダのクリア.TabStop = False
        Me.CHK_画像フォルダのクリア.Text = "保存先フォルダ内をクリア後、仕分処理を実行する。"
        Me.CHK_画像フォルダのクリア.UseVisualStyleBackColor = False
        '
        'BTN_画像保存先フォルダ
        '
        Me.BTN_画像保存先フォルダ.AutoSize = True
        Me.BTN_画像保存先フォルダ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BTN_画像保存先フォルダ.Location = New System.Drawing.Point(22, 56)
        Me.BTN_画像保存先フォルダ.Name = "BTN_画像保存先フォルダ"
        Me.BTN_画像保存先フォルダ.Size = New System.Drawing.Size(160, 35)
        Me.BTN_画像保存先フォルダ.TabIndex = 5
        Me.BTN_画像保存先フォルダ.TabStop = False
        Me.BTN_画像保存先フォルダ.Text = "保存先フォルダ(出力)"
        Me.BTN_画像保存先フォルダ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_画像保存先フォルダ.UseVisualStyleBackColor = True
        '
        'LAB_画像格納フォルダ
        '
        Me.LAB_画像格納フォルダ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LAB_画像格納フォルダ.BackColor = System.Drawing.SystemColors.Window
        Me.LAB_画像格納フォルダ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LAB_画像格納フォルダ.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LAB_画像格納フォルダ.ForeColor = System.Drawing.Color.Black
        Me.LAB_画像格納フォルダ.Location = New System.Drawing.Point(182, 17)
        Me.LAB_画像格納フォルダ.Name = "LAB_画像格納フォルダ"
        Me.LAB_画像格納フォルダ.Size = New System.Drawing.Size(828, 32)
        Me.LAB_画像格納フォルダ.TabIndex = 1
        Me.LAB_画像格納フォルダ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_動画拡張子_09
        '
        Me.TXT_動画拡張子_09.BackColor = System.Drawing.SystemColors.Window
        Me.TXT_動画拡張子_09.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXT_動画拡張子_09.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_動画拡張子_09.ForeColor = System.Drawing.Color.Navy
        Me.TXT_動画拡張子_09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TXT_動画拡張子_09.Location = New System.Drawing.Point(496, 15)
        Me.TXT_動画拡張子_09.MaxLength = 4
        Me.TXT_動画拡張子_09.Name = "TXT_動画拡張子_09"
        Me.TXT_動画拡張子_09.PRP_入力時前景色 = System.Drawing.SystemColors.WindowText
        Me.TXT_動画拡張子_09.PRP_入力時背景色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT_動画拡張子_09.PRP_通常前景色 = System.Drawing.Color.Navy
        Me.TXT_動画拡張子_09.PRP_通常背景色 = System.Drawing.SystemColors.Window
        Me.TXT_動画拡張子_09.Size = New System.Drawing.Size(54, 22)
        Me.TXT_動画拡張子_09.TabIndex = 26
        Me.TXT_動画拡張子_09.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_動画拡張子_08
        '
        Me.TXT_動画拡張子_08.BackColor = System.Drawing.SystemColors.Window
        Me.TXT_動画拡張子_08.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXT_動画拡張子_08.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_動画拡張子_08.ForeColor = System.Drawing.Color.Navy
        Me.TXT_動画拡張子_08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TXT_動画拡張子_08.Location = New System.Drawing.Point(435, 15)
        Me.TXT_動画拡張子_08.MaxLength = 4
        Me.TXT_動画拡張子_08.Name = "TXT_動画拡張子_08"
        Me.TXT_動画拡張子_08.PRP_入力時前景色 = System.Drawing.SystemColors.WindowText
        Me.TXT_動画拡張子_08.PRP_入力時背景色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT_動画拡張子_08.PRP_通常前景色 = System.Drawing.Color.Navy
        Me.TXT_動画拡張子_08.PRP_通常背景色 = System.Drawing.SystemColors.Window
        Me.TXT_動画拡張子_08.Size = New System.Drawing.Size(54, 22)
        Me.TXT_動画拡張子_08.TabIndex = 25
        Me.TXT_動画拡張子_08.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_動画拡張子_07
        '
        Me.TXT_動画拡張子_07.BackColor = System.Drawing.SystemColors.Window
        Me.TXT_動画拡張子_07.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXT_動画拡張子_07.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_動画拡張子_07.ForeColor = System.Drawing.Color.Navy
        Me.TXT_動画拡張子_07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TXT_動画拡張子_07.Location = New System.Drawing.Point(374, 15)
        Me.TXT_動画拡張子_07.MaxLength = 4
        Me.TXT_動画拡張子_07.Name = "TXT_動画拡張子_07"
        Me.TXT_動画拡張子_07.PRP_入力時前景色 = System.Drawing.SystemColors.WindowText
        Me.TXT_動画拡張子_07.PRP_入力時背景色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT_動画拡張子_07.PRP_通常前景色 = System.Drawing.Color.Navy
        Me.TXT_動画拡張子_07.PRP_通常背景色 = System.Drawing.SystemColors.Window
        Me.TXT_動画拡張子_07.Size = New System.Drawing.Size(54, 22)
        Me.TXT_動画拡張子_07.TabIndex = 24
        Me.TXT_動画拡張子_07.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_動画拡張子_06
        '
        Me.TXT_動画拡張子_06.BackColor = System.Drawing.SystemColors.Window
        Me.TXT_動画拡張子_06.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXT_動画拡張子_06.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_動画拡張子_06.ForeColor = System.Drawing.Color.Navy
        Me.TXT_動画拡張子_06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TXT_動画拡張子_06.Location = New System.Drawing.Point(313, 15)
        Me.TXT_動画拡張子_06.MaxLength = 4
        Me.TXT_動画拡張子_06.Name = "TXT_動画拡張子_06"
        Me.TXT_動画拡張子_06.PRP_入力時前景色 = System.Drawing.SystemColors.WindowText
        Me.TXT_動画拡張子_06.PRP_入力時背景色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT_動画拡張子_06.PRP_通常前景色 = System.Drawing.Color.Navy
        Me.TXT_動画拡張子_06.PRP_通常背景色 = System.Drawing.SystemColors.Window
        Me.TXT_動画拡張子_06.Size = New System.Drawing.Size(54, 22)
        Me.TXT_動画拡張子_06.TabIndex = 23
        Me.TXT_動画拡張子_06.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_動画拡張子_05
        '
        Me.TXT_動画拡張子_05.BackColor = System.Drawing.SystemColors.Window
        Me.TXT_動画拡張子_05.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXT_動画拡張子_05.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_動画拡張子_05.ForeColor = System.Drawing.Color.Navy
        Me.TXT_動画拡張子_05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TXT_動画拡張子_05.Location = New System.Drawing.Point(252, 15)
        Me.TXT_動画拡張子_05.MaxLength = 4
        Me.TXT_動画拡張子_05.Name = "TXT_動画拡張子_05"
        Me.TXT_動画拡張子_05.PRP_入力時前景色 = System.Drawing.SystemColors.WindowText
        Me.TXT_動画拡張子_05.PRP_入力時背景色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT_動画拡張子_05.PRP_通常前景色 = System.Drawing.Color.Navy
        Me.TXT_動画拡張子_05.PRP_通常背景色 = System.Drawing.SystemColors.Window
        Me.TXT_動画拡張子_05.Size = New System.Drawing.Size(54, 22)
        Me.TXT_動画拡張子_05.TabIndex = 22
        Me.TXT_動画拡張子_05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_動画拡張子_01
        '
        Me.TXT_動画拡張子_01.BackColor = System.Drawing.SystemColors.Window
        Me.TXT_動画拡張子_01.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXT_動画拡張子_01.Enabled = False
        Me.TXT_動画拡張子_01.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_動画拡張子_01.ForeColor = System.Drawing.Color.Navy
        Me.TXT_動画拡張子_01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TXT_動画拡張子_01.Location = New System.Drawing.Point(8, 15)
        Me.TXT_動画拡張子_01.MaxLength = 4
        Me.TXT_動画拡張子_01.Name = "TXT_動画拡張子_01"
        Me.TXT_動画拡張子_01.PRP_入力時前景色 = System.Drawing.SystemColors.WindowText
        Me.TXT_動画拡張子_01.PRP_入力時背景色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT_動画拡張子_01.PRP_通常前景色 = System.Drawing.Color.Navy
        Me.TXT_動画拡張子_01.PRP_通常背景色 = System.Drawing.SystemColors.Window
        Me.TXT_動画拡張子_01.Size = New System.Drawing.Size(54, 22)
        Me.TXT_動画拡張子_01.TabIndex = 18
        Me.TXT_動画拡張子_01.TabStop = False
        Me.TXT_動画拡張子_01.Text = "MP4"
        Me.TXT_動画拡張子_01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_動画拡張子_02
        '
        Me.TXT_動画拡張子_02.BackColor = System.Drawing.SystemColors.Window
        Me.TXT_動画拡張子_02.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXT_動画拡張子_02.Enabled = False
        Me.TXT_動画拡張子_02.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_動画拡張子_02.ForeColor = System.Drawing.Color.Navy
        Me.TXT_動画拡張子_02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TXT_動画拡張子_02.Location = New System.Drawing.Point(69, 15)
        Me.TXT_動画拡張子_02.MaxLength = 4
        Me.TXT_動画拡張子_02.Name = "TXT_動画拡張子_02"
        Me.TXT_動画拡張子_02.PRP_入力時前景色 = System.Drawing.SystemColors.WindowText
        Me.TXT_動画拡張子_02.PRP_入力時背景色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT_動画拡張子_02.PRP_通常前景色 = System.Drawing.Color.Navy
        Me.TXT_動画拡張子_02.PRP_通常背景色 = System.Drawing.SystemColors.Window
        Me.TXT_動画拡張子_02.Size = New System.Drawing.Size(54, 22)
        Me.TXT_動画拡張子_02.TabIndex = 19
        Me.TXT_動画拡張子_02.Text = "WMV"
        Me.TXT_動画拡張子_02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_動画拡張子_04
        '
        Me.TXT_動画拡張子_04.BackColor = System.Drawing.SystemColors.Window
        Me.TXT_動画拡張子_04.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXT_動画拡張子_04.Enabled = False
        Me.TXT_動画拡張子_04.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_動画拡張子_04.ForeColor = System.Drawing.Color.Navy
        Me.TXT_動画拡張子_04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TXT_動画拡張子_04.Location = New System.Drawing.Point(191, 15)
        Me.TXT_動画拡張子_04.MaxLength = 4
        Me.TXT_動画拡張子_04.Name = "TXT_動画拡張子_04"
        Me.TXT_動画拡張子_04.PRP_入力時前景色 = System.Drawing.SystemColors.WindowText
        Me.TXT_動画拡張子_04.PRP_入力時背景色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT_動画拡張子_04.PRP_通常前景色 = System.Drawing.Color.Navy
        Me.TXT_動画拡張子_04.PRP_通常背景色 = System.Drawing.SystemColors.Window
        Me.TXT_動画拡張子_04.Size = New System.Drawing.Size(54, 22)
        Me.TXT_動画拡張子_04.TabIndex = 21
        Me.TXT_動画拡張子_04.Text = "MOV"
        Me.TXT_動画拡張子_04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_動画拡張子_03
        '
        Me.TXT_動画拡張子_03.BackColor = System.Drawing.SystemColors.Window
        Me.TXT_動画拡張子_03.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXT_動画拡張子_03.Enabled = False
        Me.TXT_動画拡張子_03.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_動画拡張子_03.ForeColor = System.Drawing.Color.Navy
        Me.TXT_動画拡張子_03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TXT_動画拡張子_03.Location = New System.Drawing.Point(130, 15)
        Me.TXT_動画拡張子_03.MaxLength = 4
        Me.TXT_動画拡張子_03.Name = "TXT_動画拡張子_03"
        Me.TXT_動画拡張子_03.PRP_入力時前景色 = System.Drawing.SystemColors.WindowText
        Me.TXT_動画拡張子_03.PRP_入力時背景色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT_動画拡張子_03.PRP_通常前景色 = System.Drawing.Color.Navy
        Me.TXT_動画拡張子_03.PRP_通常背景色 = System.Drawing.SystemColors.Window
        Me.TXT_動画拡張子_03.Size = New System.Drawing.Size(54, 22)
        Me.TXT_動画拡張子_03.TabIndex = 20
        Me.TXT_動画拡張子_03.Text = "AVI"
        Me.TXT_動画拡張子_03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_画像拡張子_09
        '
        Me.TXT_画像拡張子_09.BackColor = System.Drawing.SystemColors.Window
        Me.TXT_画像拡張子_09.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXT_画像拡張子_09.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_画像拡張子_09.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TXT_画像拡張子_09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TXT_画像拡張子_09.Location = New System.Drawing.Point(472, 15)
        Me.TXT_画像拡張子_09.MaxLength = 4
        Me.TXT_画像拡張子_09.Name = "TXT_画像拡張子_09"
        Me.TXT_画像拡張子_09.PRP_入力時前景色 = System.Drawing.SystemColors.WindowText
        Me.TXT_画像拡張子_09.PRP_入力時背景色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT_画像拡張子_09.PRP_通常前景色 = System.Drawing.Color.Navy
        Me.TXT_画像拡張子_09.PRP_通常背景色 = System.Drawing.SystemColors.Window
        Me.TXT_画像拡張子_09.Size = New System.Drawing.Size(54, 22)
        Me.TXT_画像拡張子_09.TabIndex = 26
        Me.TXT_画像拡張子_09.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_画像拡張子_08
        '
        Me.TXT_画像拡張子_08.BackColor = System.Drawing.SystemColors.Window
        Me.TXT_画像拡張子_08.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXT_画像拡張子_08.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_画像拡張子_08.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TXT_画像拡張子_08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TXT_画像拡張子_08.Location = New System.Drawing.Point(414, 15)
        Me.TXT_画像拡張子_08.MaxLength = 4
        Me.TXT_画像拡張子_08.Name = "TXT_画像拡張子_08"
        Me.TXT_画像拡張子_08.PRP_入力時前景色 = System.Drawing.SystemColors.WindowText
        Me.TXT_画像拡張子_08.PRP_入力時背景色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT_画像拡張子_08.PRP_通常前景色 = System.Drawing.Color.Navy
        Me.TXT_画像拡張子_08.PRP_通常背景色 = System.Drawing.SystemColors.Window
        Me.TXT_画像拡張子_08.Size = New System.Drawing.Size(54, 22)
        Me.TXT_画像拡張子_08.TabIndex = 25
        Me.TXT_画像拡張子_08.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_画像拡張子_07
        '
        Me.TXT_画像拡張子_07.BackColor = System.Drawing.SystemColors.Window
        Me.TXT_画像拡張子_07.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXT_画像拡張子_07.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_画像拡張子_07.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TXT_画像拡張子_07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TXT_画像拡張子_07.Location = New System.Drawing.Point(356, 15)
        Me.TXT_画像拡張子_07.MaxLength = 4
        Me.TXT_画像拡張子_07.Name = "TXT_画像拡張子_07"
        Me.TXT_画像拡張子_07.PRP_入力時前景色 = System.Drawing.SystemColors.WindowText
        Me.TXT_画像拡張子_07.PRP_入力時背景色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT_画像拡張子_07.PRP_通常前景色 = System.Drawing.Color.Navy
        Me.TXT_画像拡張子_07.PRP_通常背景色 = System.Drawing.SystemColors.Window
        Me.TXT_画像拡張子_07.Size = New System.Drawing.Size(54, 22)
        Me.TXT_画像拡張子_07.TabIndex = 24
        Me.TXT_画像拡張子_07.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_画像拡張子_05
        '
        Me.TXT_画像拡張子_05.BackColor = System.Drawing.SystemColors.Window
        Me.TXT_画像拡張子_05.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXT_画像拡張子_05.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_画像拡張子_05.ForeColor = System.Drawing.Color.Navy
        Me.TXT_画像拡張子_05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TXT_画像拡張子_05.Location = New System.Drawing.Point(240, 15)
        Me.TXT_画像拡張子_05.MaxLength = 4
        Me.TXT_画像拡張子_05.Name = "TXT_画像拡張子_05"
        Me.TXT_画像拡張子_05.PRP_入力時前景色 = System.Drawing.SystemColors.WindowText
        Me.TXT_画像拡張子_05.PRP_入力時背景色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT_画像拡張子_05.PRP_通常前景色 = System.Drawing.Color.Navy
        Me.TXT_画像拡張子_05.PRP_通常背景色 = System.Drawing.SystemColors.Window
        Me.TXT_画像拡張子_05.Size = New System.Drawing.Size(54, 22)
        Me.TXT_画像拡張子_05.TabIndex = 22
        Me.TXT_画像拡張子_05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_画像拡張子_06
        '
        Me.TXT_画像拡張子_06.BackColor = System.Drawing.SystemColors.Window
        Me.TXT_画像拡張子_06.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXT_画像拡張子_06.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_画像拡張子_06.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TXT_画像拡張子_06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TXT_画像拡張子_06.Location = New System.Drawing.Point(298, 15)
        Me.TXT_画像拡張子_06.MaxLength = 4
        Me.TXT_画像拡張子_06.Name = "TXT_画像拡張子_06"
        Me.TXT_画像拡張子_06.PRP_入力時前景色 = System.Drawing.SystemColors.WindowText
        Me.TXT_画像拡張子_06.PRP_入力時背景色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT_画像拡張子_06.PRP_通常前景色 = System.Drawing.Color.Navy
        Me.TXT_画像拡張子_06.PRP_通常背景色 = System.Drawing.SystemColors.Window
        Me.TXT_画像拡張子_06.Size = New System.Drawing.Size(54, 22)
        Me.TXT_画像拡張子_06.TabIndex = 23
        Me.TXT_画像拡張子_06.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_画像拡張子_01
        '
        Me.TXT_画像拡張子_01.BackColor = System.Drawing.SystemColors.Window
        Me.TXT_画像拡張子_01.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXT_画像拡張子_01.Enabled = False
        Me.TXT_画像拡張子_01.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_画像拡張子_01.ForeColor = System.Drawing.Color.Navy
        Me.TXT_画像拡張子_01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TXT_画像拡張子_01.Location = New System.Drawing.Point(8, 15)
        Me.TXT_画像拡張子_01.MaxLength = 4
        Me.TXT_画像拡張子_01.Name = "TXT_画像拡張子_01"
        Me.TXT_画像拡張子_01.PRP_入力時前景色 = System.Drawing.SystemColors.WindowText
        Me.TXT_画像拡張子_01.PRP_入力時背景色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT_画像拡張子_01.PRP_通常前景色 = System.Drawing.Color.Navy
        Me.TXT_画像拡張子_01.PRP_通常背景色 = System.Drawing.SystemColors.Window
        Me.TXT_画像拡張子_01.Size = New System.Drawing.Size(54, 22)
        Me.TXT_画像拡張子_01.TabIndex = 18
        Me.TXT_画像拡張子_01.TabStop = False
        Me.TXT_画像拡張子_01.Text = "JPG"
        Me.TXT_画像拡張子_01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_画像拡張子_02
        '
        Me.TXT_画像拡張子_02.BackColor = System.Drawing.SystemColors.Window
        Me.TXT_画像拡張子_02.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXT_画像拡張子_02.Enabled = False
        Me.TXT_画像拡張子_02.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_画像拡張子_02.ForeColor = System.Drawing.Color.Navy
        Me.TXT_画像拡張子_02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TXT_画像拡張子_02.Location = New System.Drawing.Point(66, 15)
        Me.TXT_画像拡張子_02.MaxLength = 4
        Me.TXT_画像拡張子_02.Name = "TXT_画像拡張子_02"
        Me.TXT_画像拡張子_02.PRP_入力時前景色 = System.Drawing.SystemColors.WindowText
        Me.TXT_画像拡張子_02.PRP_入力時背景色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT_画像拡張子_02.PRP_通常前景色 = System.Drawing.Color.Navy
        Me.TXT_画像拡張子_02.PRP_通常背景色 = System.Drawing.SystemColors.Window
        Me.TXT_画像拡張子_02.Size = New System.Drawing.Size(54, 22)
        Me.TXT_画像拡張子_02.TabIndex = 19
        Me.TXT_画像拡張子_02.TabStop = False
        Me.TXT_画像拡張子_02.Text = "JPEG"
        Me.TXT_画像拡張子_02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_画像拡張子_04
        '
        Me.TXT_画像拡張子_04.BackColor = System.Drawing.SystemColors.Window
        Me.TXT_画像拡張子_04.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXT_画像拡張子_04.Enabled = False
        Me.TXT_画像拡張子_04.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_画像拡張子_04.ForeColor = System.Drawing.Color.Navy
        Me.TXT_画像拡張子_04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TXT_画像拡張子_04.Location = New System.Drawing.Point(182, 15)
        Me.TXT_画像拡張子_04.MaxLength = 4
        Me.TXT_画像拡張子_04.Name = "TXT_画像拡張子_04"
        Me.TXT_画像拡張子_04.PRP_入力時前景色 = System.Drawing.SystemColors.WindowText
        Me.TXT_画像拡張子_04.PRP_入力時背景色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT_画像拡張子_04.PRP_通常前景色 = System.Drawing.Color.Navy
        Me.TXT_画像拡張子_04.PRP_通常背景色 = System.Drawing.SystemColors.Window
        Me.TXT_画像拡張子_04.Size = New System.Drawing.Size(54, 22)
        Me.TXT_画像拡張子_04.TabIndex = 21
        Me.TXT_画像拡張子_04.TabStop = False
        Me.TXT_画像拡張子_04.Text = "BMP"
        Me.TXT_画像拡張子_04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_画像拡張子_03
        '
        Me.TXT_画像拡張子_03.BackColor = System.Drawing.SystemColors.Window
        Me.TXT_画像拡張子_03.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TXT_画像拡張子_03.Enabled = False
        Me.TXT_画像拡張子_03.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT_画像拡張子_03.ForeColor = System.Drawing.Color.Navy
        Me.TXT_画像拡張子_03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TXT_画像拡張子_03.Location = New System.Drawing.Point(124, 15)
        Me.TXT_画像拡張子_03.MaxLength = 4
        Me.TXT_画像拡張子_03.Name = "TXT_画像拡張子_03"
        Me.TXT_画像拡張子_03.PRP_入力時前景色 = System.Drawing.SystemColors.WindowText
        Me.TXT_画像拡張子_03.PRP_入力時背景色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXT_画像拡張子_03.PRP_通常前景色 = System.Drawing.Color.Navy
        Me.TXT_画像拡張子_03.PRP_通常背景色 = System.Drawing.SystemColors.Window
        Me.TXT_画像拡張子_03.Size = New System.Drawing.Size(54, 22)
        Me.TXT_画像拡張子_03.TabIndex = 20
        Me.TXT_画像拡張子_03.TabStop = False
        Me.TXT_画像拡張子_03.Text = "PNG"
        Me.TXT_画像拡張子_03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'F10_メイン処理
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(1064, 691)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1080, 730)
        Me.MinimumSize = New System.Drawing.Size(1080, 730)
        Me.Name = "F10_メイン処理"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ファイル仕分くん"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LAB_画像格納フォルダ As System.Windows.Forms.Label
    Friend WithEvents BTN_画像格納フォルダ As System.Windows.Forms.Button
    Friend WithEvents BTN_実行 As System.Windows.Forms.Button
    Friend WithEvents CHK_画像フォルダのクリア As System.Windows.Forms.CheckBox
    Friend WithEvents LAB_画像保存先フォルダ As System.Windows.Forms.Label
    Friend WithEvents BTN_画像保存先フォルダ As System.Windows.Forms.Button
    Friend WithEvents BTN_閉じる As System.Windows.Forms.Button
    Friend WithEvents RBTN_画像_形式2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBTN_画像_形式1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TXT_画像拡張子_01 As NAME_ファイル仕分くん.UCTL_TXTBOX_10
    Friend WithEvents TXT_画像拡張子_06 As NAME_ファイル仕分くん.UCTL_TXTBOX_10
    Friend WithEvents TXT_画像拡張子_05 As NAME_ファイル仕分くん.UCTL_TXTBOX_10
    Friend WithEvents TXT_画像拡張子_04 As NAME_ファイル仕分くん.UCTL_TXTBOX_10
    Friend WithEvents TXT_画像拡張子_03 As NAME_ファイル仕分くん.UCTL_TXTBOX_10
    Friend WithEvents TXT_画像拡張子_02 As NAME_ファイル仕分くん.UCTL_TXTBOX_10
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TXT_画像拡張子_09 As NAME_ファイル仕分くん.UCTL_TXTBOX_10
    Friend WithEvents TXT_画像拡張子_08 As NAME_ファイル仕分くん.UCTL_TXTBOX_10
    Friend WithEvents TXT_画像拡張子_07 As NAME_ファイル仕分くん.UCTL_TXTBOX_10
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BTN_動画仕分の実行 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TXT_動画拡張子_05 As NAME_ファイル仕分くん.UCTL_TXTBOX_10
    Friend WithEvents TXT_動画拡張子_01 As NAME_ファイル仕分くん.UCTL_TXTBOX_10
    Friend WithEvents TXT_動画拡張子_02 As NAME_ファイル仕分くん.UCTL_TXTBOX_10
    Friend WithEvents TXT_動画拡張子_04 As NAME_ファイル仕分くん.UCTL_TXTBOX_10
    Friend WithEvents TXT_動画拡張子_03 As NAME_ファイル仕分くん.UCTL_TXTBOX_10
    Friend WithEvents CHK_動画フォルダのクリア As System.Windows.Forms.CheckBox
    Friend WithEvents BTN_動画格納フォルダ As System.Windows.Forms.Button
    Friend WithEvents BTN_動画保存先フォルダ As System.Windows.Forms.Button
    Friend WithEvents LAB_動画格納フォルダ As System.Windows.Forms.Label
    Friend WithEvents LAB_動画保存先フォルダ As System.Windows.Forms.Label
    Friend WithEvents TXT_動画拡張子_07 As NAME_ファイル仕分くん.UCTL_TXTBOX_10
    Friend WithEvents TXT_動画拡張子_06 As NAME_ファイル仕分くん.UCTL_TXTBOX_10
    Friend WithEvents TXT_動画拡張子_09 As NAME_ファイル仕分くん.UCTL_TXTBOX_10
    Friend WithEvents TXT_動画拡張子_08 As NAME_ファイル仕分くん.UCTL_TXTBOX_10
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BTN_使い方 As System.Windows.Forms.Button

End Class
