Imports System.IO
Imports System.Reflection
Imports NAME_ファイル仕分くん.My

' Answers each message box that the form opens, in turn, and keeps its text.
Friend Class Dialogs
    Implements IDisposable
    ''' <summary>
    ''' Holds the text of each box in the order the boxes were answered.
    ''' </summary>
    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly Answers As Queue(Of DialogResult)
    ''' <summary>
    ''' A WinForms timer ticks on the UI thread, and a message box runs its own modal loop, so ticks
    ''' still arrive while PerformClick is blocked inside the box.
    ''' </summary>
    Private WithEvents Clock As New Timer With {.Interval = 20, .Enabled = True}

    Sub New(ParamArray answers As DialogResult())
        Me.Answers = New Queue(Of DialogResult)(answers)
    End Sub

    Private Sub Answer() Handles Clock.Tick
        ' Only boxes whose DialogResult is still None are taken, so a box already answered but not
        ' yet closed is not answered twice; ToList copies the set first because answering closes
        ' the form and changes OpenForms.
        For Each box In Application.OpenForms.OfType(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.DialogResult = DialogResult.None).ToList()
            Texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
            ' Once the queue is empty, every further box gets OK.
            box.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposing the timer stops its ticks, so boxes opened after this point stay unanswered.
        Clock.Dispose()
    End Sub
End Class

Public Class SortTests
    Implements IDisposable
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own random temporary root.
    ''' </summary>
    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Inp As String = Path.Combine(Root, "in")
    Private ReadOnly Save As String = Path.Combine(Root, "save")
    ''' <summary>
    ''' A fixed time lets copied timestamps be compared exactly and gives files with no date in
    ''' their name a known folder.
    ''' </summary>
    Private ReadOnly Stamp As New DateTime(2018, 5, 6, 7, 8, 9)
    Private ReadOnly Form As F10_メイン処理

    Sub New()
        Directory.CreateDirectory(Inp)
        Directory.CreateDirectory(Save)
        ' Settings are reset before the form exists because the form takes its start values from
        ' them, as StartTests checks.
        MySettings.Default.Reset()
        Form = New F10_メイン処理
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        ' A second reset keeps what this test left in the settings from reaching the next test.
        MySettings.Default.Reset()
        Directory.Delete(Root, True)
    End Sub

    Private Sub Picture(name As String)
        ' Writes a real PNG under any name, so the file passes an image check; Other writes plain
        ' text, which fails one.
        Using bmp As New Bitmap(4, 4)
            bmp.Save(Path.Combine(Inp, name), Imaging.ImageFormat.Png)
        End Using
        ' The write time is set after saving because saving sets it to the current time.
        File.SetLastWriteTime(Path.Combine(Inp, name), Stamp)
    End Sub

    Private Sub Other(name As String)
        File.WriteAllText(Path.Combine(Inp, name), "not an image")
        File.SetLastWriteTime(Path.Combine(Inp, name), Stamp)
    End Sub

    Private Function Saved() As String()
        ' Paths are made relative to the save folder and sorted ordinally, so they compare as a
        ' stable array.
        Return Directory.GetFiles(Save, "*", SearchOption.AllDirectories).Select(Function(f) f.Substring(Save.Length + 1)).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray()
    End Function

    ' Clicks a run button, says Yes to its confirmation and No to opening the folder.
    Private Function Run(button As Button, ParamArray answers As DialogResult()) As List(Of String)
        ' With no answers given, the first box gets Yes and the second gets No.
        Using boxes As New Dialogs(If(answers.Length > 0, answers, {DialogResult.Yes, DialogResult.No}))
            button.PerformClick()
            ' The list outlives the Using because Dispose only disposes the timer.
            Return boxes.Texts
        End Using
    End Function

    Private Sub Folders(input As String, output As String)
        Form.LAB_画像格納フォルダ.Text = input
        Form.LAB_画像保存先フォルダ.Text = output
    End Sub

    <Fact>
    Public Sub Image_run_sorts_by_the_date_in_the_name_or_the_last_write_time()
        Picture("IMG_20190131_1234.jpg")
        ' 20191332 is no calendar date, and the expected folder comes from the next digit run,
        ' 20200102.
        Picture("20191332_20200102.jpg")
        Picture("nodate.png")
        Other("broken_20200101.jpg")
        Other("notes_20200101.txt")
        ' The file in the subfolder must not be copied.
        Directory.CreateDirectory(Path.Combine(Inp, "sub"))
        Picture(Path.Combine("sub", "IMG_20170101.jpg"))
        ' The access time is set after the picture is written and one hour past the write time, so
        ' the copy can be seen to keep both.
        File.SetLastAccessTime(Path.Combine(Inp, "IMG_20190131_1234.jpg"), Stamp.AddHours(1))
        Folders(Inp, Save)

        Dim texts = Run(Form.BTN_実行)

        ' Names come out in upper case; nodate.png falls back to its write time, 2018-05-06, and
        ' neither the text-filled jpg nor the txt file is copied.
        Assert.Equal({"2018年05月06日/NODATE.PNG", "2019年01月31日/IMG_20190131_1234.JPG", "2020年01月02日/20191332_20200102.JPG"}, Saved())
        Dim copy = Path.Combine(Save, "2019年01月31日", "IMG_20190131_1234.JPG")
        Assert.Equal(Stamp, File.GetLastWriteTime(copy))
        Assert.Equal(Stamp.AddHours(1), File.GetLastAccessTime(copy))
        Assert.Equal(2, texts.Count)
        ' Four inputs are the three top-level pictures plus broken_20200101.jpg, which is neither
        ' copied nor counted as excluded; the txt and the subfolder file are not counted.
        Assert.Contains("入力ファイル数=4件", texts(1))
        Assert.Contains("出力ファイル数=3件", texts(1))
        Assert.Contains("除外ファイル数=0件", texts(1))
        ' The form must be enabled again once the run ends.
        Assert.True(Form.Enabled)
    End Sub

    <Fact>
    Public Sub Video_run_takes_the_video_extensions_without_an_image_check_and_形式2()
        ' Both videos hold plain text yet are copied, so no image check applies; the jpg is left
        ' out because its extension is not on the video list.
        Other("clip_20200229.mp4")
        Other("movie.MOV")
        Picture("IMG_20190131.jpg")
        ' Format 2 gives folder names as eight digits, with movie.MOV falling back to the stamp
        ' date 20180506.
        Form.RBTN_画像_形式2.Checked = True
        Form.LAB_動画格納フォルダ.Text = Inp
        Form.LAB_動画保存先フォルダ.Text = Save

        Dim texts = Run(Form.BTN_動画仕分の実行)

        Assert.Equal({"20180506/MOVIE.MOV", "20200229/CLIP_20200229.MP4"}, Saved())
        Assert.Contains("出力ファイル数=2件", texts(1))
    End Sub

    <Fact>
    Public Sub A_second_run_skips_unchanged_copies_and_copies_changed_ones()
        Picture("IMG_20190131.jpg")
        Picture("IMG_20190201.jpg")
        Folders(Inp, Save)
        Run(Form.BTN_実行)
        ' Only this file's write time changes before the second run, so one copy is redone and the
        ' unchanged one counts as excluded.
        File.SetLastWriteTime(Path.Combine(Inp, "IMG_20190201.jpg"), Stamp.AddDays(1))

        Dim texts = Run(Form.BTN_実行)

        Assert.Contains("出力ファイル数=1件", texts(1))
        Assert.Contains("除外ファイル数=1件", texts(1))
        Assert.Equal(Stamp.AddDays(1), File.GetLastWriteTime(Path.Combine(Save, "2019年02月01日", "IMG_20190201.JPG")))
    End Sub

    <Fact>
    Public Sub The_clear_option_warns_when_checked_and_empties_the_save_folder()
        Dim texts As List(Of String)
        ' Checking either clear box opens the same warning and turns it red; unchecking opens
        ' nothing and turns it black, so two checks give two texts.
        Using boxes As New Dialogs()
            Form.CHK_画像フォルダのクリア.Checked = True
            Assert.Equal(Color.Red, Form.CHK_画像フォルダのクリア.ForeColor)
            Form.CHK_動画フォルダのクリア.Checked = True
            Form.CHK_動画フォルダのクリア.Checked = False
            Assert.Equal(Color.Black, Form.CHK_動画フォルダのクリア.ForeColor)
            texts = boxes.Texts
        End Using
        Assert.Equal({"注：保存先フォルダは処理実行時にクリアされます。", "注：保存先フォルダは処理実行時にクリアされます。"}, texts)

        Picture("IMG_20190131.jpg")
        ' old.txt must be gone after the run because the clear is checked.
        File.WriteAllText(Path.Combine(Save, "old.txt"), "")
        Folders(Inp, Save)
        Run(Form.BTN_実行)
        Assert.Equal({"2019年01月31日/IMG_20190131.JPG"}, Saved())

        ' A save folder that holds the input folder is refused while the clear is checked, and only then.
        Folders(Inp, Root)
        ' Root holds the input folder, so the refusal is the only box, and the input file is left
        ' untouched.
        Assert.Equal({"同一フォルダが指定されています。"}, Run(Form.BTN_実行, DialogResult.No))
        Assert.True(File.Exists(Path.Combine(Inp, "IMG_20190131.jpg")))
        Form.CHK_画像フォルダのクリア.Checked = False
        ' Once the clear is unchecked, the first box is the confirmation, and answering No stops
        ' the run.
        Assert.Equal({"画像ファイルの仕分処理を開始します 実行しますか？"}, Run(Form.BTN_実行, DialogResult.No))
    End Sub

    <Fact>
    Public Sub No_matching_file_stops_the_run_before_the_clear()
        Other("notes_20200101.txt")
        File.WriteAllText(Path.Combine(Save, "old.txt"), "")
        Folders(Inp, Save)
        Using boxes As New Dialogs()
            ' The warning from checking the box is answered here so it does not reach Run's
            ' answers.
            Form.CHK_画像フォルダのクリア.Checked = True
        End Using

        ' Yes confirms, and OK answers the box saying there is no input file; old.txt survives, so
        ' the check comes before the clear.
        Dim texts = Run(Form.BTN_実行, DialogResult.Yes, DialogResult.OK, DialogResult.No)

        Assert.Equal("入力対象ファイルがありません。", texts(1))
        Assert.Equal({"old.txt"}, Saved())
        Assert.Equal(Color.MistyRose, Form.LAB_画像格納フォルダ.BackColor)
    End Sub

    <Theory>
    <InlineData("", "save", "格納フォルダを設定して下さい。", True, False)>
    <InlineData("missing", "save", "格納フォルダが見つかりません。", True, False)>
    <InlineData("in", " ", "保存先フォルダを設定して下さい。", False, True)>
    <InlineData("in", "missing", "保存先フォルダが見つかりません。", False, True)>
    <InlineData("in", "in", "同一フォルダが指定されています。", True, True)>
    Public Sub The_input_check_names_the_wrong_folder_and_starts_nothing(input As String, output As String, message As String, inputMarked As Boolean, outputMarked As Boolean)
        Picture("IMG_20190131.jpg")
        ' Blank names stay as given, so the form sees an empty or whitespace text; other names are
        ' placed under Root.
        Dim inside = Function(name As String) If(name.Trim() = "", name, Path.Combine(Root, name))
        Folders(inside(input), inside(output))

        Dim texts = Run(Form.BTN_実行, DialogResult.OK)

        ' The only box is the check message, so the confirmation never appears and nothing is
        ' copied.
        Assert.Equal({message}, texts)
        Assert.Equal(inputMarked, Form.LAB_画像格納フォルダ.BackColor = Color.MistyRose)
        Assert.Equal(outputMarked, Form.LAB_画像保存先フォルダ.BackColor = Color.MistyRose)
        Assert.Empty(Saved())
    End Sub
End Class
