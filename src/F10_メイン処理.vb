' Sorts image or video files from an input folder into date-named subfolders of a save folder,
' copying each file and restoring its original timestamps on the copy. Load and FormClosed move
' the folder paths, the date-format choice and nine extension boxes per media type between
' My.Settings and the controls. Each run button validates its folders with Sub_入力チェック, asks for
' confirmation, disables the form, resets the three counters and calls SUB_メイン with 0 for images
' or 1 for videos. SUB_メイン fills DT1 with one row per matching file and then copies the rows while
' FM01 shows progress. The counters it updates feed the summary message shown afterwards.
Imports System.IO

Public Class F10_メイン処理
    ''' <summary>
    ''' Holds one row per input file of the current run. Its columns are added once in Load, and
    ''' SUB_メイン clears its rows at the start of each listing phase, so a run only sees its own
    ''' files.
    ''' </summary>
    Private DT1 As New DataTable
    Private ReadOnly FILE_PATH_LOG As String = My.Application.Info.Description & "\結果ログ.TXT"

    ''' <summary>
    ''' A new instance is created by each run button and disposed after SUB_メイン returns.
    ''' </summary>
    Private FM01 As FSUB_状況表示サブ           '状況表示用フォーム
    Private cntFileInp As Integer               '入力ファイル数
    Private cntFileOut As Integer               '出力ファイル数
    ''' <summary>
    ''' Only files skipped because an identical output already exists are counted here. An image
    ''' that fails the decode check is skipped without being counted in any of the three counters.
    ''' </summary>
    Private cntFileHai As Integer               '排除ファイル数


    '=========================================================================================================================================================
    ' ロードイベント処理
    '=========================================================================================================================================================
    Private Sub F10_メイン処理_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Columns must exist before any row is built in SUB_メイン. The date columns are typed
        ' DateTime, so the strings assigned to them later are converted back into DateTime values.
        DT1.Clear()
        DT1.Columns.Add("入力ファイルのパス", GetType(String))
        DT1.Columns.Add("撮影日", GetType(DateTime))
        DT1.Columns.Add("作成日", GetType(DateTime))
        DT1.Columns.Add("更新日", GetType(DateTime))
        DT1.Columns.Add("アクセス日", GetType(DateTime))
        DT1.Columns.Add("拡張子", GetType(String))
        DT1.Columns.Add("ファイル名", GetType(String))
        DT1.Columns.Add("出力ファイルのパス", GetType(String))
        DT1.AcceptChanges()

        '前回値の取得（画像）
        LAB_画像格納フォルダ.Text = My.Settings.変数_画像_入力フォルダ
        LAB_画像保存先フォルダ.Text = My.Settings.変数_画像_保存先フォルダ

        '設定された画像の日付形式を取得
        If My.Settings.変数_画像_日付形式 = 1 Then
            RBTN_画像_形式1.Checked = True
        Else
            RBTN_画像_形式2.Checked = True
        End If

        '設定された画像の拡張子を取得
        TXT_画像拡張子_01.Text = My.Settings.変数_画像拡張子_01
        TXT_画像拡張子_02.Text = My.Settings.変数_画像拡張子_02
        TXT_画像拡張子_03.Text = My.Settings.変数_画像拡張子_03
        TXT_画像拡張子_04.Text = My.Settings.変数_画像拡張子_04
        TXT_画像拡張子_05.Text = My.Settings.変数_画像拡張子_05
        TXT_画像拡張子_06.Text = My.Settings.変数_画像拡張子_06
        TXT_画像拡張子_07.Text = My.Settings.変数_画像拡張子_07
        TXT_画像拡張子_08.Text = My.Settings.変数_画像拡張子_08
        TXT_画像拡張子_09.Text = My.Settings.変数_画像拡張子_09

        '動画カスタマイズのデータ読込
        LAB_動画格納フォルダ.Text = My.Settings.変数_動画_入力フォルダ
        LAB_動画保存先フォルダ.Text = My.Settings.変数_動画_保存先フォルダ
        '設定された動画の拡張子を取得
        TXT_動画拡張子_01.Text = My.Settings.変数_動画拡張子_01
        TXT_動画拡張子_02.Text = My.Settings.変数_動画拡張子_02
        TXT_動画拡張子_03.Text = My.Settings.変数_動画拡張子_03
        TXT_動画拡張子_04.Text = My.Settings.変数_動画拡張子_04
        TXT_動画拡張子_05.Text = My.Settings.変数_動画拡張子_05
        TXT_動画拡張子_06.Text = My.Settings.変数_動画拡張子_06
        TXT_動画拡張子_07.Text = My.Settings.変数_動画拡張子_07
        TXT_動画拡張子_08.Text = My.Settings.変数_動画拡張子_08
        TXT_動画拡張子_09.Text = My.Settings.変数_動画拡張子_09

        'フォーカス時イベントハンドラ設定
        SUB_イベント設定(Me)
    End Sub

    '=========================================================================================================================================================
    ' クローズイベント処理
    '=========================================================================================================================================================
    Private Sub F10_メイン処理_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        '設定値のデータ保存（画像）
        My.Settings.変数_画像_入力フォルダ = LAB_画像格納フォルダ.Text
        My.Settings.変数_画像_保存先フォルダ = LAB_画像保存先フォルダ.Text
        If RBTN_画像_形式1.Checked Then
            My.Settings.変数_画像_日付形式 = 1
        Else
            My.Settings.変数_画像_日付形式 = 2
        End If
        '画像の拡張子を保存
        My.Settings.変数_画像拡張子_01 = TXT_画像拡張子_01.Text
        My.Settings.変数_画像拡張子_02 = TXT_画像拡張子_02.Text
        My.Settings.変数_画像拡張子_03 = TXT_画像拡張子_03.Text
        My.Settings.変数_画像拡張子_04 = TXT_画像拡張子_04.Text
        My.Settings.変数_画像拡張子_05 = TXT_画像拡張子_05.Text
        My.Settings.変数_画像拡張子_06 = TXT_画像拡張子_06.Text
        My.Settings.変数_画像拡張子_07 = TXT_画像拡張子_07.Text
        My.Settings.変数_画像拡張子_08 = TXT_画像拡張子_08.Text
        My.Settings.変数_画像拡張子_09 = TXT_画像拡張子_09.Text

        '設定値のデータ保存（動画）
        My.Settings.変数_動画_入力フォルダ = LAB_動画格納フォルダ.Text
        My.Settings.変数_動画_保存先フォルダ = LAB_動画保存先フォルダ.Text
        '動画の拡張子を保存
        My.Settings.変数_動画拡張子_01 = TXT_動画拡張子_01.Text
        My.Settings.変数_動画拡張子_02 = TXT_動画拡張子_02.Text
        My.Settings.変数_動画拡張子_03 = TXT_動画拡張子_03.Text
        My.Settings.変数_動画拡張子_04 = TXT_動画拡張子_04.Text
        My.Settings.変数_動画拡張子_05 = TXT_動画拡張子_05.Text
        My.Settings.変数_動画拡張子_06 = TXT_動画拡張子_06.Text
        My.Settings.変数_動画拡張子_07 = TXT_動画拡張子_07.Text
        My.Settings.変数_動画拡張子_08 = TXT_動画拡張子_08.Text
        My.Settings.変数_動画拡張子_09 = TXT_動画拡張子_09.Text

        '設定を保存する 
        My.Settings.Save()
    End Sub

    '=========================================================================================================================================================
    ' 各画面項目のフォーカス時イベント制御 
    '=========================================================================================================================================================
    Private Sub SUB_イベント設定(ByVal P_Control As System.Windows.Forms.Control)
        ' A control that has children is descended into rather than wired itself. Only CheckBoxes
        ' with no children receive the highlight handler, wherever they are nested in panels or
        ' group boxes.
        For Each FM_イベント取得項目1 As System.Windows.Forms.Control In P_Control.Controls
            If FM_イベント取得項目1.HasChildren = True Then
                SUB_イベント設定(FM_イベント取得項目1)
            Else
                If TypeOf FM_イベント取得項目1 Is System.Windows.Forms.CheckBox Then
                    Dim FM_イベント取得項目2 As System.Windows.Forms.CheckBox = CType(FM_イベント取得項目1, System.Windows.Forms.CheckBox)
                    '------------------------------------------------------------------------------------------------------------------------------------
                    'CHKのイベントに追加
                    '------------------------------------------------------------------------------------------------------------------------------------
                    AddHandler FM_イベント取得項目2.CheckedChanged, AddressOf SUB_フォーカス時1ハイライト
                End If
            End If
        Next
    End Sub

    '=========================================================================================================================================================
    ' 画面の再描画
    '=========================================================================================================================================================
    Private Sub SUB_画面更新(ByVal sender As Object, ByVal e As EventArgs)
        ' Forces an immediate repaint and then pumps pending messages so the repaint and other
        ' queued UI events are processed before returning.
        Me.Refresh()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Colours any wired CheckBox red while checked and black otherwise. For the two clear-folder
    ''' boxes it also warns, only on the transition to checked, that the save folder will be emptied
    ''' when the run starts.
    ''' </summary>
    Private Sub SUB_フォーカス時1ハイライト(ByVal sender As Object, ByVal e As EventArgs)
        Dim sendText As CheckBox = CType(sender, CheckBox)
        If sendText.Checked = True Then
            sendText.ForeColor = Color.Red
        Else
            sendText.ForeColor = Color.Black
        End If
        If sendText.Name = CHK_画像フォルダのクリア.Name Or sendText.Name = CHK_動画フォルダのクリア.Name Then
            If sendText.Checked = True Then
                MessageBox.Show(Me, "注：保存先フォルダは処理実行時にクリアされます。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    '=========================================================================================================================================================
    ' 実行処理
    '=========================================================================================================================================================
    Private Sub BTN_実行_Click(sender As Object, e As EventArgs) Handles BTN_実行.Click
        ' Mode 0 validates the image folder pair. A failure has already shown its own message, so
        ' the handler just returns.
        If Sub_入力チェック(0) = False Then Exit Sub

        '------------------------------------------------------------------------------------------------------------------------------------
        '確認メッセージ
        '------------------------------------------------------------------------------------------------------------------------------------
        If MessageBox.Show(Me, "画像ファイルの仕分処理を開始します 実行しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, _
                MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' SUB_メイン calls Application.DoEvents repeatedly. Disabling the form stops a second click
        ' or a folder change from re-entering while it runs.
        Me.Enabled = False

        '------------------------------------------------------------------------------------------------------------------------------------
        ' 変数の初期化
        '------------------------------------------------------------------------------------------------------------------------------------
        FM01 = New FSUB_状況表示サブ
        cntFileInp = 0          '入力ファイル数
        cntFileOut = 0          '出力ファイル数
        cntFileHai = 0          '除外ファイル数

        '====================================================================================================================================
        ' Call処理　実行
        '====================================================================================================================================
        Call SUB_メイン(0)

        '------------------------------------------------------------------------------------------------------------------------------------
        ' 状況表示 
        '------------------------------------------------------------------------------------------------------------------------------------
        FM01.Dispose()
        Me.Enabled = True

        Dim F_Msg As String = "　　　　◆　終了！ ◆　　　　"
        F_Msg = F_Msg & vbCrLf & vbCrLf
        ' Format with "#,##0" groups thousands, so 1234 is shown as 1,234 and 0 as 0.
        F_Msg = F_Msg & "　　　入力ファイル数=" & Format(cntFileInp, "#,##0") & "件" & vbCrLf
        F_Msg = F_Msg & "　　　出力ファイル数=" & Format(cntFileOut, "#,##0") & "件" & vbCrLf
        F_Msg = F_Msg & "　　　除外ファイル数=" & Format(cntFileHai, "#,##0") & "件" & vbCrLf


        F_Msg = F_Msg & vbCrLf & vbCrLf
        F_Msg = F_Msg & "保存先フォルダを開きますか？"

        If MessageBox.Show(Me, F_Msg, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, _
                MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ' Passing a folder path to Process.Start opens it in the shell's default folder view.
            Process.Start(LAB_画像保存先フォルダ.Text)
        End If

    End Sub

    Private Sub BTN_動画仕分の実行_Click(sender As Object, e As EventArgs) Handles BTN_動画仕分の実行.Click
        ' Same sequence as the image run, with mode 1 selecting the video folders, the video
        ' extension boxes and the video clear option.
        If Sub_入力チェック(1) = False Then Exit Sub

        '------------------------------------------------------------------------------------------------------------------------------------
        '確認メッセージ
        '------------------------------------------------------------------------------------------------------------------------------------
        If MessageBox.Show(Me, "動画ファイルの仕分処理を開始します 実行しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, _
                MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Me.Enabled = False


        '------------------------------------------------------------------------------------------------------------------------------------
        ' 変数の初期化
        '------------------------------------------------------------------------------------------------------------------------------------
        FM01 = New FSUB_状況表示サブ
        cntFileInp = 0          '入力ファイル数
        cntFileOut = 0          '出力ファイル数
        cntFileHai = 0          '除外ファイル数

        '====================================================================================================================================
        ' Call処理　実行
        '====================================================================================================================================
        Call SUB_メイン(1)


        '------------------------------------------------------------------------------------------------------------------------------------
        ' 状況表示 
        '------------------------------------------------------------------------------------------------------------------------------------
        FM01.Dispose()
        Me.Enabled = True

        Dim F_Msg As String = "　　　　◆　終了！ ◆　　　　"
        F_Msg = F_Msg & vbCrLf & vbCrLf
        F_Msg = F_Msg & "　　　入力ファイル数=" & Format(cntFileInp, "#,##0") & "件" & vbCrLf
        F_Msg = F_Msg & "　　　出力ファイル数=" & Format(cntFileOut, "#,##0") & "件" & vbCrLf
        F_Msg = F_Msg & "　　　除外ファイル数=" & Format(cntFileHai, "#,##0") & "件" & vbCrLf

        F_Msg = F_Msg & vbCrLf & vbCrLf
        F_Msg = F_Msg & "保存先フォルダを開きますか？"

        If MessageBox.Show(Me, F_Msg, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, _
                MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Process.Start(LAB_動画保存先フォルダ.Text)
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when both folders are non-blank and exist, and they pass the overlap test.
    ''' On the first failure it shows a message, tints the offending label MistyRose and returns
    ''' False.
    ''' </summary>
    Private Function Sub_入力チェック(P_Type As Integer) As Boolean
        Dim L_Label As Label
        Dim L_Label2 As Label
        If P_Type = 0 Then
            L_Label = LAB_画像格納フォルダ
            L_Label2 = LAB_画像保存先フォルダ
        Else
            L_Label = LAB_動画格納フォルダ
            L_Label2 = LAB_動画保存先フォルダ
        End If

        ' The trimmed text is written back to the labels, so SUB_メイン and the settings save use the
        ' trimmed paths.
        L_Label.Text = L_Label.Text.Trim
        L_Label2.Text = L_Label2.Text.Trim
        ' Any tint left by an earlier failed check is reset before the checks run again.
        L_Label.BackColor = Color.White
        L_Label2.BackColor = Color.White
        If L_Label.Text.Length = 0 Then
            MessageBox.Show("格納フォルダを設定して下さい。", "確認")
            L_Label.BackColor = Color.MistyRose
            Return False
        Else
            If My.Computer.FileSystem.DirectoryExists(L_Label.Text) = False Then
                MessageBox.Show("格納フォルダが見つかりません。", "確認")
                L_Label.BackColor = Color.MistyRose
                Return False
            End If
        End If
        If L_Label2.Text.Length = 0 Then
            MessageBox.Show("保存先フォルダを設定して下さい。", "確認")
            L_Label2.BackColor = Color.MistyRose
            Return False
        Else
            If My.Computer.FileSystem.DirectoryExists(L_Label2.Text) = False Then
                MessageBox.Show("保存先フォルダが見つかりません。", "確認")
                L_Label2.BackColor = Color.MistyRose
                Return False
            End If
        End If
        ' The case-insensitive text comparison stops the clear option from deleting the input
        ' folder, which would happen if input and output were the same path, or if the save folder
        ' held the input folder while the clear is checked.
        If L_Label.Text.ToUpper = L_Label2.Text.ToUpper OrElse _
            (If(P_Type = 0, CHK_画像フォルダのクリア, CHK_動画フォルダのクリア).Checked AndAlso _
             (L_Label.Text.ToUpper & IO.Path.DirectorySeparatorChar).StartsWith(L_Label2.Text.ToUpper.TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar)) Then
            ' Input C:\A\B with save C:\A and clear checked gives "C:\A\B\" starting with "C:\A\",
            ' so it is rejected. With save C:\AB the prefix "C:\AB\" does not match, so it is
            ' accepted. The appended separator is what prevents the false match.
            MessageBox.Show("同一フォルダが指定されています。", "確認")
            L_Label.BackColor = Color.MistyRose
            L_Label2.BackColor = Color.MistyRose
            Return False
        End If
        Return True
    End Function
    '=========================================================================================================================================================
    ' メイン内容 
    '=========================================================================================================================================================
    Private Sub SUB_メイン(ByVal P_Type As Integer)

        ' P_Type 0 picks the image labels and any other value picks the video labels, matching
        ' Sub_入力チェック.
        Dim L_Label As Label
        Dim L_Label2 As Label
        Dim L_FileNameInp As String
        Dim L_FileNamePath1 As String
        Dim L_FileNameOut As String
        Dim L_FilePathOut As String
        Dim L_Cnt As Integer

        '処理対象のフォルダを設定する
        If P_Type = 0 Then
            L_Label = LAB_画像格納フォルダ
            L_Label2 = LAB_画像保存先フォルダ
        Else
            L_Label = LAB_動画格納フォルダ
            L_Label2 = LAB_動画保存先フォルダ
        End If

        '1.入力格納フォルダの対象のファイル名を取得する
        Dim fileNames As New ArrayList()
        ' Only files directly in the input folder are listed. Subfolders are not searched.
        fileNames.AddRange(Directory.GetFiles(L_Label.Text, "*.*", SearchOption.TopDirectoryOnly))

        '拡張子が指定形式でないファイルは除外する（画像・動画) 
        Dim fileList_Inp As New ArrayList
        Dim Name1 As String
        If P_Type = 0 Then
            For i As Integer = 0 To fileNames.Count - 1
                ' The extension is reduced to upper case without its dot, so "photo.Jpg" becomes
                ' "JPG" and matches a box containing "jpg". Box text is not trimmed, so " jpg"
                ' would not match.
                Name1 = Replace(System.IO.Path.GetExtension(fileNames(i)).ToUpper, ".", "")
                ' Requiring a non-empty extension stops files with no extension from matching the
                ' empty extension boxes.
                If Name1 <> "" AndAlso (Name1 = TXT_画像拡張子_01.Text.ToUpper OrElse _
                    Name1 = TXT_画像拡張子_02.Text.ToUpper OrElse _
                    Name1 = TXT_画像拡張子_03.Text.ToUpper OrElse _
                    Name1 = TXT_画像拡張子_04.Text.ToUpper OrElse _
                    Name1 = TXT_画像拡張子_05.Text.ToUpper OrElse _
                    Name1 = TXT_画像拡張子_06.Text.ToUpper OrElse _
                    Name1 = TXT_画像拡張子_07.Text.ToUpper OrElse _
                    Name1 = TXT_画像拡張子_08.Text.ToUpper OrElse _
                    Name1 = TXT_画像拡張子_09.Text.ToUpper) Then
                    fileList_Inp.Add(fileNames(i))
                End If
                ' Keeps the disabled form painted during long listings.
                Application.DoEvents()
            Next
        Else
            For i As Integer = 0 To fileNames.Count - 1
                Name1 = Replace(System.IO.Path.GetExtension(fileNames(i)).ToUpper, ".", "")
                If Name1 <> "" AndAlso (Name1 = TXT_動画拡張子_01.Text.ToUpper OrElse _
                    Name1 = TXT_動画拡張子_02.Text.ToUpper OrElse _
                    Name1 = TXT_動画拡張子_03.Text.ToUpper OrElse _
                    Name1 = TXT_動画拡張子_04.Text.ToUpper OrElse _
                    Name1 = TXT_動画拡張子_05.Text.ToUpper OrElse _
                    Name1 = TXT_動画拡張子_06.Text.ToUpper OrElse _
                    Name1 = TXT_動画拡張子_07.Text.ToUpper OrElse _
                    Name1 = TXT_動画拡張子_08.Text.ToUpper OrElse _
                    Name1 = TXT_動画拡張子_09.Text.ToUpper) Then
                    fileList_Inp.Add(fileNames(i))
                End If
                Application.DoEvents()
            Next

        End If
        ' Checked before the clear step, so the save folder is never emptied when nothing would be
        ' copied into it.
        If fileList_Inp.Count = 0 Then
            MessageBox.Show(Me, "入力対象ファイルがありません。", "確認")
            L_Label.BackColor = Color.MistyRose
            Exit Sub
        End If

        '選択フォルダの内容を消去する（画像）
        If P_Type = 0 AndAlso CHK_画像フォルダのクリア.Checked = True Then
            Try
                Directory.Delete(L_Label2.Text, True)
                Directory.CreateDirectory(L_Label2.Text)

            Catch ex As Exception
                MessageBox.Show(Me, "処理中止：保存先フォルダのクリアでエラーが発生しました 詳細=" & ex.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End Try
        End If
        '選択フォルダの内容を消去する（動画）
        If P_Type <> 0 AndAlso CHK_動画フォルダのクリア.Checked = True Then
            Try
                Directory.Delete(L_Label2.Text, True)
                Directory.CreateDirectory(L_Label2.Text)

            Catch ex As Exception
                MessageBox.Show(Me, "処理中止：保存先フォルダのクリアでエラーが発生しました 詳細=" & ex.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End Try
        End If


        'ファイル数を設定
        cntFileInp = fileList_Inp.Count

        DT1.Clear()

        '状況表示
        FM01.FUNC_最大値設定("1/2 ファイル一覧の生成", fileList_Inp.Count)
        FM01.Show(Me)

        ' Reused twice per file: first for the date text taken from the file name, then for the
        ' name of the date folder.
        L_FileNamePath1 = ""

        'ファイル一覧からデータテーブルを作成
        For i As Integer = 0 To fileList_Inp.Count - 1
            L_FileNameInp = fileList_Inp(i)

            Dim R As DataRow = DT1.NewRow
            FM01.FUNC_現在値設定(i + 1)

            Try
                R("入力ファイルのパス") = L_FileNameInp
                ' Returns "yyyy/MM/dd" text when the file name contains a valid eight-digit date.
                ' Otherwise it returns "" or a leftover digit run, and IsDate then rejects it.
                L_FileNamePath1 = SUB_ファイル名から日付取得(R("入力ファイルのパス"))
                '日付データが無効な場合、ファイルの更新日時を採用する
                If IsDate(L_FileNamePath1) = False Then
                    ' Falls back to the file's last write time when the name yields no date.
                    ' Either way the DateTime column stores a parsed value.
                    R("撮影日") = File.GetLastWriteTime(L_FileNameInp).ToString
                Else
                    R("撮影日") = L_FileNamePath1.ToString
                End If
                R("作成日") = File.GetCreationTime(L_FileNameInp).ToString
                R("更新日") = File.GetLastWriteTime(L_FileNameInp).ToString
                R("アクセス日") = File.GetLastAccessTime(L_FileNameInp).ToString
                ' The extension is stored without its dot and in upper case, the same form used by
                ' the filter above.
                R("拡張子") = IO.Path.GetExtension(L_FileNameInp)
                R("拡張子") = Replace(R("拡張子"), ".", "")
                R("拡張子") = R("拡張子").ToString.ToUpper
                R("ファイル名") = IO.Path.GetFileName(L_FileNameInp)
                R("ファイル名") = R("ファイル名").ToString.ToUpper

                ' Format 2 names the folder with eight plain digits. Format 1 inserts 年, 月 and 日
                ' after the year, month and day parts.
                If RBTN_画像_形式2.Checked = True Then
                    L_FileNamePath1 = Format(R("撮影日"), "yyyyMMdd")
                End If
                If RBTN_画像_形式1.Checked = True Then
                    L_FileNamePath1 = Format(R("撮影日"), "yyyy年MM月dd日")
                End If

                ' Output path is save folder, then date folder, then the upper-cased file name.
                ' For example, img_01.jpg ends up as <save>\<date folder>\IMG_01.JPG. Two inputs
                ' with the same date and names differing only in case map to the same output path.
                L_FilePathOut = L_Label2.Text
                L_FilePathOut = L_FilePathOut & "\" & L_FileNamePath1
                L_FilePathOut = L_FilePathOut + ("\" & R("ファイル名"))
                R("出力ファイルのパス") = L_FilePathOut

                DT1.Rows.Add(R)
                Application.DoEvents()

            Catch ex As Exception
                ' Any failure while building a row ends the whole run. The copy phase is never
                ' reached, so no file is copied.
                MessageBox.Show("エラー")
                MessageBox.Show(Me, "処理中断：抽出エラー 詳細=" & ex.Message, "確認")
                Exit Sub
            End Try
            Application.DoEvents()

        Next

        '状況表示
        FM01.FUNC_最大値設定("2/2 出力ファイルの生成", fileList_Inp.Count)

        'ファイル出力
        For i As Integer = 0 To DT1.Rows.Count - 1
            FM01.FUNC_現在値設定(i + 1)
            Dim R As DataRow = DT1.Rows(i)

            ' ファイルコピー
            L_FileNameOut = Path.GetDirectoryName(R("出力ファイルのパス"))
            If Directory.Exists(L_FileNameOut) = False Then
                Try
                    Directory.CreateDirectory(L_FileNameOut)
                Catch ex As Exception
                    MessageBox.Show(Me, "処理中断：出力先フォルダの作成エラー 詳細=" & ex.Message, "確認")
                    Exit For
                End Try
            End If

            '既存ファイルの存在チェック
            L_Cnt = 0
            ' An existing output is skipped when its last write time matches the row's value. Both
            ' sides are compared through ToString, which has no fractional seconds, so the match
            ' is to the second.
            If File.Exists(R("出力ファイルのパス")) = True Then
                '共に更新日時が等しい場合、処理をパスする
                If File.GetLastWriteTime(R("出力ファイルのパス")).ToString = R("更新日").ToString Then
                    L_Cnt = 1
                    cntFileHai += 1
                End If
            End If

            '画像有効性チェック（画像の場合のみ） 
            If P_Type = 0 Then
                If L_Cnt = 0 Then
                    Try
                        Using FS1 As New FileStream(R("入力ファイルのパス"), FileMode.Open, FileAccess.Read)
                            Dim Bmp1 As Bitmap = Image.FromStream(FS1)
                            Bmp1.Dispose()
                        End Using
                    Catch ex As Exception
                        L_Cnt = 1
                    End Try
                End If
            End If

            If L_Cnt = 0 Then
                Try
                    ' Overwrite is allowed, so an existing output whose write time differs is
                    ' replaced. The three timestamps are then set from the row so the copy carries
                    ' the source's dates to the second.
                    My.Computer.FileSystem.CopyFile(R("入力ファイルのパス"), R("出力ファイルのパス"), True)
                    File.SetCreationTime(R("出力ファイルのパス"), R("作成日"))
                    File.SetLastWriteTime(R("出力ファイルのパス"), R("更新日"))
                    File.SetLastAccessTime(R("出力ファイルのパス"), R("アクセス日"))
                    ' Counted only after the copy and all three timestamp updates succeed.
                    cntFileOut += 1
                Catch ex As Exception
                    ' The first copy or timestamp failure stops the loop. Earlier copies stay in
                    ' place and remain counted.
                    MessageBox.Show(Me, "処理中断：ファイル出力エラー 詳細=" & ex.Message, "確認")
                    Exit For
                End Try
            End If

            Application.DoEvents()
        Next

    End Sub

    '=========================================================================================================================================================
    ' ファイル名から日付データを取得する
    '=========================================================================================================================================================
    Private Function SUB_ファイル名から日付取得(ByVal FileP As String) As String
        ' Scans the upper-cased file name left to right, building a run of consecutive digits. Any
        ' non-digit empties the run. When the run reaches eight digits it is reshaped to
        ' "yyyy/MM/dd"; a valid date ends the scan, and an invalid one is discarded.
        Dim L_File1 As String = ""
        Dim L_FileN As String = System.IO.Path.GetFileName(FileP).ToUpper

        For i As Integer = 1 To L_FileN.Length
            If IsNumeric(Mid(L_FileN, i, 1)) = True Then
                L_File1 = L_File1 & Mid(L_FileN, i, 1)
                ' Digits in a rejected group are not reused. For example, "12345678" becomes
                ' "1234/56/78", fails IsDate and is emptied, and counting restarts with the next
                ' digit. Groups are therefore tried in consecutive blocks of eight, not in every
                ' position.
                If L_File1.Length = 8 Then
                    L_File1 = Mid(L_File1, 1, 4) & "/" & Mid(L_File1, 5, 2) & "/" & Mid(L_File1, 7, 2)
                    If IsDate(L_File1) Then
                        Exit For
                    Else
                        L_File1 = ""
                    End If
                End If
            Else
                L_File1 = ""
            End If

        Next
        ' When no valid date is found, the result is "" or a trailing digit run shorter than
        ' eight, because the name ended in digits. The caller checks it with IsDate.
        Return L_File1
    End Function
    Private Function SUB_ファイルパスから日付取得(ByVal ファイルパス As String) As String
        Dim L_File1 As String = ""

        '「20」または「19」の位置を探す
        Dim P_Cnt1 As Integer = ファイルパス.IndexOf("20")
        Dim L_FileTmp As String
        If P_Cnt1 >= 0 Then
            L_FileTmp = Mid(ファイルパス, P_Cnt1 + 1)
        Else
            P_Cnt1 = ファイルパス.IndexOf("19")
            If P_Cnt1 >= 0 Then
                L_FileTmp = Mid(ファイルパス, P_Cnt1 + 1)
            Else
            End If
        End If

        '数字もしくはスラッシュを抜き出す。10文字になったら終了
        Dim L_FileTmp2 As String
        ' Collects every digit and every "/" from the start of the whole argument, stopping once
        ' ten characters have been gathered. Other characters are skipped rather than resetting
        ' the collection.
        For K As Integer = 0 To ファイルパス.Length - 1
            L_FileTmp2 = Mid(ファイルパス, K + 1, 1)
            If IsNumeric(L_FileTmp2) = True Or L_FileTmp2 = "/" Then
                L_File1 = L_File1 & L_FileTmp2
                If L_File1.Length >= 10 Then
                    Exit For
                End If
            End If
        Next

        ' Eight collected digits are reshaped to "yyyy/MM/dd" and kept only if they form a valid
        ' date. Ten characters must already be a valid date, so "1234/56/78" gives "". Every other
        ' length gives "".
        Select Case L_File1.Length
            Case 8
                '数値が8文字の場合
                If IsNumeric(L_File1) = True Then
                    L_File1 = Mid(L_File1, 1, 4) & "/" & Mid(L_File1, 5, 2) & "/" & Mid(L_File1, 7, 2)
                    If IsDate(L_File1) = False Then
                        L_File1 = ""
                    End If
                Else
                    L_File1 = ""
                End If
            Case 10
                If IsDate(L_File1) = False Then
                    L_File1 = ""
                End If
            Case Else
                L_File1 = ""
        End Select
        Return L_File1
    End Function


    '=========================================================================================================================================================
    ' 画像格納フォルダボタンイベント処理 
    '=========================================================================================================================================================
    Private Sub BTN_画像格納フォルダ_Click(sender As Object, e As EventArgs) Handles BTN_画像格納フォルダ.Click
        Dim Fdialog As New FolderBrowserDialog
        With Fdialog
            .Description = "入力フォルダを選択して下さい。"
            ' The dialog allows only existing folders to be picked, and the label changes only
            ' when the user confirms with OK.
            .ShowNewFolderButton = False
            If .ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                LAB_画像格納フォルダ.Text = .SelectedPath
            Else
            End If
            .Dispose()
        End With
    End Sub

    '=========================================================================================================================================================
    ' 画像保存先ボタンイベント処理 
    '=========================================================================================================================================================
    Private Sub BTN_画像保存先フォルダ_Click(sender As Object, e As EventArgs) Handles BTN_画像保存先フォルダ.Click
        Dim Fdialog As New FolderBrowserDialog
        With Fdialog
            .Description = "保存先フォルダを選択して下さい。"
            ' Browsing is rooted at the desktop, so only folders reachable under it can be picked
            ' as the image save folder.
            .RootFolder = Environment.SpecialFolder.Desktop
            .ShowNewFolderButton = False
            If .ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                LAB_画像保存先フォルダ.Text = .SelectedPath
            Else
            End If
            .Dispose()
        End With
    End Sub

    '=========================================================================================================================================================
    ' 閉じるボタンイベント処理
    '=========================================================================================================================================================
    Private Sub BTN_閉じる_Click(sender As Object, e As EventArgs) Handles BTN_閉じる.Click
        ' Closing raises FormClosed, which writes the current folders, format and extensions to
        ' My.Settings.
        Me.Close()
    End Sub

    '=========================================================================================================================================================
    ' 動画格納フォルダのイベント処理 
    '=========================================================================================================================================================
    Private Sub BTN_動画格納フォルダ_Click(sender As Object, e As EventArgs) Handles BTN_動画格納フォルダ.Click
        Dim Fdialog As New FolderBrowserDialog
        With Fdialog
            .Description = "入力フォルダを選択して下さい。"
            ' Same behaviour as the image input picker, but it fills the video input label.
            .ShowNewFolderButton = False
            If .ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                LAB_動画格納フォルダ.Text = .SelectedPath
            Else
            End If
            .Dispose()
        End With
        Fdialog = Nothing

    End Sub


    Private Sub BTN_動画保存先フォルダ_Click(sender As Object, e As EventArgs) Handles BTN_動画保存先フォルダ.Click
        Dim Fdialog As New FolderBrowserDialog
        With Fdialog
            .Description = "保存先フォルダを選択して下さい。"
            ' Rooted at the desktop like the image save picker, and it fills the video save label.
            .RootFolder = Environment.SpecialFolder.Desktop
            .ShowNewFolderButton = False
            If .ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                LAB_動画保存先フォルダ.Text = .SelectedPath
            Else
            End If
            .Dispose()
        End With
    End Sub
    Private Sub BTN_使い方_Click(sender As Object, e As EventArgs) Handles BTN_使い方.Click
        Dim L_Site1 As String = "https://manual.example"
        Try
            ' Process.Start hands a web address to the system's default browser. Any failure is
            ' reported in a message instead of being thrown.
            System.Diagnostics.Process.Start(L_Site1)
        Catch ex As Exception
            MessageBox.Show(Me, "表示エラー MSG=" & ex.Message, "確認")
        End Try
    End Sub
End Class
