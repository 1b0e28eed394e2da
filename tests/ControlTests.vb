Imports System.Drawing.Drawing2D
Imports System.Reflection

Public Class UCTL_TXTBOX_10Tests
    ' Raises KeyPress through the control's own OnKeyPress, as a form does for a typed key.
    Private Shared Function Press(box As UCTL_TXTBOX_10, key As Char) As Boolean
        ' A new KeyPressEventArgs starts with Handled False, so a returned False means the control
        ' let the key through and True means it swallowed it.
        Dim e As New KeyPressEventArgs(key)
        ' OnKeyPress is protected on Control, so it is reached by reflection; invoking the base
        ' MethodInfo still dispatches to the control's own override.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {e})
        Return e.Handled
    End Function

    ''' <summary>
    ''' Each row gives a mode and the index of the box expected to hold focus after Enter in box 0
    ''' and then in box 2: mode 0 moves 0 to 1 and stays on 2, mode 1 moves 0 to 1 and wraps 2 to 0,
    ''' mode 2 keeps focus where it is both times.
    ''' </summary>
    <Theory>
    <InlineData(0, 1, 2)>
    <InlineData(1, 1, 0)>
    <InlineData(2, 0, 2)>
    Public Sub Enter_moves_the_focus_per_PRP_自動カーソル移動(mode As Integer, nextOfFirst As Integer, nextOfLast As Integer)
        Using form As New Form
            Dim boxes = {New UCTL_TXTBOX_10, New UCTL_TXTBOX_10, New UCTL_TXTBOX_10}
            For i = 0 To 2
                ' TabIndex 0, 1, 2 sets the tab order that the focus move follows; Top stacks the
                ' boxes 30 pixels apart.
                boxes(i).TabIndex = i
                boxes(i).PRP_自動カーソル移動 = mode
                boxes(i).Top = i * 30
                form.Controls.Add(boxes(i))
            Next
            ' Focus only takes effect on a visible control, and DoEvents lets the activation
            ' messages run before ActiveControl is read.
            form.Show()
            boxes(0).Focus()
            Application.DoEvents()
            Press(boxes(0), Chr(13))
            Assert.Same(boxes(nextOfFirst), form.ActiveControl)
            boxes(2).Focus()
            Application.DoEvents()
            ' Whatever the mode, Enter in the last box must come back unhandled.
            Assert.False(Press(boxes(2), Chr(13)))
            Assert.Same(boxes(nextOfLast), form.ActiveControl)
        End Using
    End Sub

    <Fact>
    Public Sub Backspace_passes_in_every_mode()
        ' Backspace, character 8, must pass through in every mode from 0 to 4, including mode 4,
        ' which swallows everything not listed.
        For mode = 0 To 4
            Dim box As New UCTL_TXTBOX_10 With {.PRP_入力文字種別 = mode}
            Assert.False(Press(box, ChrW(8)))
        Next
    End Sub

    <Fact>
    Public Sub Mode1_takes_digits_only_and_no_leading_zero()
        ' In mode 1, "0" is refused while the text is empty but "7" passes, letters and the
        ' decimal point are swallowed, and once the text is "1" a "0" goes through.
        Dim box As New UCTL_TXTBOX_10 With {.PRP_入力文字種別 = 1}
        Assert.True(Press(box, "0"c))
        Assert.False(Press(box, "7"c))
        Assert.True(Press(box, "A"c))
        Assert.True(Press(box, "."c))
        box.Text = "1"
        Assert.False(Press(box, "0"c))
    End Sub

    <Fact>
    Public Sub Mode2_takes_half_width_kana_and_space_only()
        ' In mode 2, half-width katakana and the space pass, while full-width katakana and ASCII
        ' letters are swallowed.
        Dim box As New UCTL_TXTBOX_10 With {.PRP_入力文字種別 = 2}
        Assert.False(Press(box, "ｱ"c))
        Assert.False(Press(box, " "c))
        Assert.True(Press(box, "ア"c))
        Assert.True(Press(box, "A"c))
    End Sub

    <Fact>
    Public Sub Mode3_takes_only_what_Shift_JIS_writes_in_two_bytes()
        ' Hiragana and full-width letters take two bytes in Shift_JIS and pass, while ASCII and
        ' half-width katakana take one byte and are swallowed.
        Dim box As New UCTL_TXTBOX_10 With {.PRP_入力文字種別 = 3}
        Assert.False(Press(box, "あ"c))
        Assert.False(Press(box, "Ａ"c))
        Assert.True(Press(box, "A"c))
        Assert.True(Press(box, "ｱ"c))
    End Sub

    <Fact>
    Public Sub Mode4_takes_only_the_listed_characters()
        ' In mode 4 only characters in PRP_入力可能文字列 pass, so "B" passes and "C" does not; with the
        ' list emptied, even "A" is swallowed.
        Dim box As New UCTL_TXTBOX_10 With {.PRP_入力文字種別 = 4, .PRP_入力可能文字列 = "AB"}
        Assert.False(Press(box, "B"c))
        Assert.True(Press(box, "C"c))
        box.PRP_入力可能文字列 = ""
        Assert.True(Press(box, "A"c))
    End Sub

    <Fact>
    Public Sub Mode1_clears_a_zero_value_when_the_text_changes()
        Dim box As New UCTL_TXTBOX_10 With {.PRP_入力文字種別 = 1}
        ' In mode 1, setting Text to "00" empties it because the value is zero, while "10" stays.
        box.Text = "00"
        Assert.Equal("", box.Text)
        box.Text = "10"
        Assert.Equal("10", box.Text)
        ' 24 digits is more than a Long holds, yet the text must stay as set rather than be
        ' cleared or fail.
        box.Text = "123456789012345678901234"
        Assert.Equal("123456789012345678901234", box.Text)
        ' Back in mode 0, a zero value is kept, so the clearing is tied to mode 1.
        box.PRP_入力文字種別 = 0
        box.Text = "0"
        Assert.Equal("0", box.Text)
    End Sub
End Class

Public Class UCTL_BTN_90Tests
    <Fact>
    Public Sub GetEllRect_gives_a_capsule_when_wide_and_a_circle_otherwise()
        Dim btn As New UCTL_BTN_90
        ' (15, 1) lies in the left half circle of a 100 x 30 capsule, but outside a 100 x 30 ellipse.
        Using wide As GraphicsPath = btn.GetEllRect(New Rectangle(0, 0, 100, 30))
            Assert.True(wide.IsVisible(15, 1))
            Assert.True(wide.IsVisible(85, 28))
            Assert.False(wide.IsVisible(1, 1))
            Assert.False(wide.IsVisible(99, 29))
        End Using
        ' When width equals height, the shape is a circle of radius 15 about (15,15); (3,3) lies
        ' about 17 from the centre, outside, and the bounds equal the rectangle exactly.
        Using square As GraphicsPath = btn.GetEllRect(New Rectangle(0, 0, 30, 30))
            Assert.True(square.IsVisible(15, 1))
            Assert.False(square.IsVisible(3, 3))
            Assert.Equal(New RectangleF(0, 0, 30, 30), square.GetBounds())
        End Using
        ' When taller than wide, the half circles sit at top and bottom, centred at (15,15) and
        ' (15,85); (1,15) is 14 and (28,85) is 13 from them.
        Using tall As GraphicsPath = btn.GetEllRect(New Rectangle(0, 0, 30, 100))
            Assert.True(tall.IsVisible(1, 15))
            Assert.True(tall.IsVisible(28, 85))
            Assert.False(tall.IsVisible(1, 1))
            Assert.False(tall.IsVisible(29, 99))
        End Using
    End Sub

    <Fact>
    Public Sub The_button_paints_its_image_at_its_size()
        ' The bitmap starts fully transparent, so any pixel with nonzero alpha was painted by the
        ' button.
        Using btn As New UCTL_BTN_90 With {.Size = New Size(120, 40), .Text = "実行"}, bmp As New Bitmap(200, 100)
            Using g As Graphics = Graphics.FromImage(bmp)
                Dim e As New PaintEventArgs(g, New Rectangle(0, 0, 200, 100))
                GetType(Control).GetMethod("OnPaint", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(btn, {e})
            End Using
            ' With a height of 40 the capsule ends have radius 20 at (20,20) and (100,20);
            ' (112,20) is 12 from the right centre, inside, and (1,1) is about 26.9 from the left
            ' one, outside.
            Assert.NotEqual(0, bmp.GetPixel(60, 20).A)
            Assert.NotEqual(0, bmp.GetPixel(112, 20).A)
            Assert.Equal(0, bmp.GetPixel(1, 1).A)
            ' (125,20) lies past the 120 width and (60,45) below the 40 height, so painting must
            ' stay within the control's own size even though the clip rectangle is 200 x 100.
            Assert.Equal(0, bmp.GetPixel(125, 20).A)
            Assert.Equal(0, bmp.GetPixel(60, 45).A)
        End Using
    End Sub
End Class
