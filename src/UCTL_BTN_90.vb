' Draws a capsule-shaped button entirely by hand: every paint renders a new bitmap the size of the
' control and copies it onto the screen. The mouse handlers set the hover and pressed flags and
' force a repaint, and GetButtonImage reads those flags, along with the color and width fields, to
' choose which layers to draw. The outline comes from GetEllRect and also serves as the clip
' region, so fills and strokes stay inside the rounded shape until the outer border is drawn.
' Whether the control is taller than it is wide picks one of two layouts for the gradients, the
' gloss and the shadow.
Option Strict On
Imports System.Drawing.Drawing2D
Imports System.ComponentModel

Public Class UCTL_BTN_90
    ''' <summary>
    ''' Set on MouseEnter and cleared on MouseLeave; it turns on the hover glow and, in transparent
    ''' style, is the only case where the body gradient gets filled.
    ''' </summary>
    Private _Hov As Boolean = False
    Private _MP As Point
    ''' <summary>
    ''' True from MouseDown until MouseUp; while hovered, it swaps the faint light tint on the gloss
    ''' area for a dark overlay over the whole shape.
    ''' </summary>
    Private _Pressed As Boolean = False
    ''' <summary>
    ''' Holds the last rendered frame; Paint disposes it before storing the next one, so only one
    ''' bitmap is kept.
    ''' </summary>
    Private _BackBaseImage As Bitmap
    '-------------------------------------------------------------------------------
    Private _InnerBorderWidth As Integer = 5
    Private _InnerShadowWidth As Integer = 10
    Private _InnerBorderStartColor As Color = Color.FromArgb(255, 150, 150, 150)
    Private _InnerBorderEndColor As Color = Color.FromArgb(255, 255, 255, 255)
    '-------------------------------------------------------------------------------
    Private _BodyTopColor As Color = Color.Blue
    Private _BodyBottomColor As Color = Color.Aqua
    Private _SkeletonStyle As Boolean = False
    ''' <summary>
    ''' Copied onto the body gradient brush's GammaCorrection; the PRP_グラデーション property exposes it.
    ''' </summary>
    Private _GammaCorrection As Boolean = False
    '-------------------------------------------------------------------------------
    Private _BorderWidth As Integer = 1
    Private _BorderStartColor As Color = Color.DarkGray
    Private _BorderEndColor As Color = Color.LightGray
    '-------------------------------------------------------------------------------
    Private _ReDrawFlag As Boolean = False

    Private _Font As Font

    Dim SAV_変更前の色 As Integer

    Sub New()
        '
        'Required by the Windows Form Designer
        '
        InitializeComponent()
        ' The geometry is derived from the current size, so ResizeRedraw is needed to repaint on
        ' resize; UserPaint and AllPaintingInWmPaint leave all drawing to the Paint handler.
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.Selectable, True)
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
    End Sub

#Region "プロパティー　カスタム背景"

    ''' <summary>
    ''' Every property setter in this region stores its value and calls Refresh, which repaints
    ''' synchronously, so changes from the designer or from code show at once.
    ''' </summary>
    Public Property PRP_外枠の終了色() As Color
        Get
            Return Me._BorderEndColor
        End Get
        Set(ByVal value As Color)
            Me._BorderEndColor = value
            Me.Refresh()
        End Set
    End Property
    Public Property PRP_外枠の開始色() As Color
        Get
            Return Me._BorderStartColor
        End Get
        Set(ByVal value As Color)
            Me._BorderStartColor = value
            Me.Refresh()
        End Set
    End Property
    Public Property PRP_内枠の開始色() As Color
        Get
            Return Me._InnerBorderStartColor
        End Get
        Set(ByVal value As Color)
            Me._InnerBorderStartColor = value
            Me.Refresh()
        End Set
    End Property
    Public Property PRP_内枠の終了色() As Color
        Get
            Return Me._InnerBorderEndColor
        End Get
        Set(ByVal value As Color)
            Me._InnerBorderEndColor = value
            Me.Refresh()
        End Set
    End Property
    Public Property PRP_内枠の幅() As Integer
        Get
            Return Me._InnerBorderWidth
        End Get
        Set(ByVal value As Integer)
            Me._InnerBorderWidth = value
            Me.Refresh()
        End Set
    End Property

    Public Property PRP_内部の影の幅() As Integer
        Get
            Return Me._InnerShadowWidth
        End Get
        Set(ByVal value As Integer)
            Me._InnerShadowWidth = value
            Me.Refresh()
        End Set
    End Property

    Public Property PRP_グラデーション() As Boolean
        Get
            Return Me._GammaCorrection
        End Get
        Set(ByVal value As Boolean)
            Me._GammaCorrection = value
            Me.Refresh()
        End Set
    End Property
    '-------------------------------------------------------------------------------
    Public Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            MyBase.Text = value
            Me.Refresh()
        End Set
    End Property

    Public Overrides Property Font() As Font
        Get
            Return MyBase.Font
        End Get
        Set(ByVal value As Font)
            MyBase.Font = value
            Me.Refresh()
        End Set
    End Property

    ''' <summary>
    ''' Hidden from the designer; the getter has no body and so returns the default Color, and the
    ''' setter discards whatever it is given.
    ''' </summary>
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Public Overrides Property BackColor() As Color
        Get
        End Get
        Set(ByVal value As Color)
        End Set
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Public Overrides Property BackgroundImage() As Image
        Get
            Return MyBase.BackgroundImage
        End Get
        Set(ByVal value As Image)
            MyBase.BackgroundImage = value
        End Set
    End Property

    ''' <summary>
    ''' The getter reports 30 by 30 whatever was last assigned, while the setter still forwards the
    ''' assigned value to the base control.
    ''' </summary>
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
    Public Overrides Property MinimumSize() As System.Drawing.Size
        Get
            Return New Size(30, 30)
        End Get
        Set(ByVal value As System.Drawing.Size)
            MyBase.MinimumSize = value
        End Set
    End Property


    <Category("カスタム背景")> _
    Public Property PRP_内部の開始色() As Color
        Get
            Return Me._BodyTopColor
        End Get
        Set(ByVal value As Color)
            Me._BodyTopColor = value
            Me.Refresh()
        End Set
    End Property

    <Category("カスタム背景")> _
    Public Property PRP_内部の終了色() As Color
        Get
            Return Me._BodyBottomColor
        End Get
        Set(ByVal value As Color)
            Me._BodyBottomColor = value
            Me.Refresh()
        End Set
    End Property

    ''' <summary>
    ''' When true, the body gradient and the fill shadow are painted only while the pointer hovers;
    ''' the other layers are always drawn.
    ''' </summary>
    Public Property PRP_透明スタイル() As Boolean
        Get
            Return Me._SkeletonStyle
        End Get
        Set(ByVal value As Boolean)
            Me._SkeletonStyle = value
            Me.Refresh()
        End Set
    End Property


#End Region

    ''' <summary>
    ''' Any mouse button sets the pressed state, not only the left one.
    ''' </summary>
    Private Sub UCTL_BTN_90_MouseDown(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        '-------------------------------------------------------------------------------
        Me._Pressed = True
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Clearing _ReDrawFlag lets the next MouseEnter invalidate again, and Refresh removes the
    ''' hover layers at once.
    ''' </summary>
    Private Sub UCTL_BTN_90_MouseLeave(ByVal sender As Object, _
                                       ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        '-------------------------------------------------------------------------------
        Me._Hov = False
        Me._ReDrawFlag = False
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' _ReDrawFlag limits this to one invalidation per entry, and MouseLeave
    ''' clears the flag.
    ''' </summary>
    Private Sub UCTL_BTN_90_MouseEnter(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) Handles MyBase.MouseEnter
        '-------------------------------------------------------------------------------
        Me._Hov = True
        If Me._ReDrawFlag = False Then
            Me.Invalidate(False)
            Me._ReDrawFlag = True
        End If
    End Sub

    ''' <summary>
    ''' Pairs with MouseDown; the repaint drops the dark pressed overlay.
    ''' </summary>
    Private Sub UCTL_BTN_90_MouseUp(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        '-------------------------------------------------------------------------------
        Me._Pressed = False
        Me.Refresh()
    End Sub

    '-------------------------------------------------------------------------------
    Private Sub UCTL_BTN_90_Paint(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Any exception while rendering is swallowed, so that frame keeps whatever was already on
        ' screen.
        Try
            '-------------------------------------------------------------------------------
            If Me._BackBaseImage IsNot Nothing Then Me._BackBaseImage.Dispose()
            Me._BackBaseImage = Me.GetButtonImage()
            e.Graphics.DrawImage(Me._BackBaseImage, 0, 0)
            ' Forces a full collection after every paint.
            GC.Collect()
            '-------------------------------------------------------------------------------
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Renders one complete frame into a new bitmap, which the caller owns. The layers are stacked
    ''' in a fixed order, because later fills are meant to cover earlier ones. Graphics is disposed
    ''' after the Try, so it is released and the bitmap is returned even if a drawing step throws.
    ''' </summary>
    Private Function GetButtonImage() As Bitmap
        '-------------------------------------------------------------------------------
        Dim bmp As New Bitmap(Me.Width, Me.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)
        '-------------------------------------------------------------------------------
        Try
            g.SmoothingMode = SmoothingMode.AntiAlias
            ' The outline is shrunk by one pixel so its right and bottom edges land inside the
            ' bitmap; a 100 by 30 control gives the rectangle 0, 0, 99, 29.
            Dim path As GraphicsPath = Me.GetEllRect(New Rectangle(Me.ClientRectangle.X, Me.ClientRectangle.Y, Me.ClientRectangle.Width - 1, Me.ClientRectangle.Height - 1))
            Dim bodyPath As New GraphicsPath()
            bodyPath.AddEllipse(New Rectangle(Me.ClientRectangle.X, Me.ClientRectangle.Y + CType(Me.ClientRectangle.Height * 0.5, Integer), Me.ClientRectangle.Width - 1, CType(Me.ClientRectangle.Height * 0.5, Integer)))
            ' The glow runs from white at the center to fully transparent at the outline; the
            ' center is moved later, depending on orientation.
            Dim Hover As New PathGradientBrush(path)
            Hover.CenterColor = Color.White
            Hover.SurroundColors = {Color.FromArgb(0, 0, 0, 0)}
            ' Every fill and stroke from here on stays inside the capsule, until ResetClip runs
            ' before the outer border.
            Dim ClipRegion As New Region(path)
            g.Clip = ClipRegion
            '''''''-------------------------------------------------------------------------------
            Dim TopBodyColor As LinearGradientBrush
            Dim ShadowBrush As LinearGradientBrush
            Dim InnerBorderBrush As LinearGradientBrush
            Dim InnerCutoutPath As GraphicsPath
            Dim InnerCutoutRect As Rectangle
            Dim InnerCutoutBrush As LinearGradientBrush
            Dim BodyShadowRect As Rectangle
            Dim ShadowPath As New GraphicsPath
            Dim BodyShadowBrush As LinearGradientBrush
            '''''''-------------------------------------------------------------------------------
            Dim BorderBrush As LinearGradientBrush = New LinearGradientBrush(Me.ClientRectangle, Me._BorderStartColor, Me._BorderEndColor, LinearGradientMode.Vertical)
            '''''''-------------------------------------------------------------------------------
            Dim BorderPen As New Pen(BorderBrush)
            BorderPen.Width = Me._BorderWidth
            ' With an inset alignment, the border stroke lies inside the outline instead of
            ' straddling it.
            BorderPen.Alignment = PenAlignment.Inset
            ' Taller than wide means a vertical capsule, so its body and shadow gradients run left
            ' to right and the gloss sits on the left half.
            If Me.Bounds.Height > Me.Bounds.Width Then
                TopBodyColor = New LinearGradientBrush(Me.ClientRectangle, Me._BodyTopColor, Me._BodyBottomColor, LinearGradientMode.Horizontal)
                ShadowBrush = New LinearGradientBrush(Me.ClientRectangle, Color.FromArgb(100, 50, 50, 50), Color.Transparent, LinearGradientMode.Horizontal)
                InnerBorderBrush = New LinearGradientBrush(Me.ClientRectangle, Me._InnerBorderStartColor, Me._InnerBorderEndColor, LinearGradientMode.Vertical)
                ' For a 30 by 100 control, the gloss rectangle is 0, 5, 15, 89: it covers the left
                ' half, inset 5 pixels at the top and 6 at the bottom.
                InnerCutoutRect = New Rectangle(Me.ClientRectangle.X, Me.ClientRectangle.Y + 5, CType(Me.ClientRectangle.Width * 0.5, Integer), Me.ClientSize.Height - 11)
                InnerCutoutPath = Me.GetEllRect(New Rectangle(Me.ClientRectangle.X, Me.ClientRectangle.Y + 5, CType(Me.ClientRectangle.Width * 0.5, Integer) - 1, Me.ClientSize.Height - 11))
                InnerCutoutBrush = New LinearGradientBrush(InnerCutoutRect, Color.FromArgb(225, 255, 255, 255), Color.FromArgb(50, 255, 255, 255), LinearGradientMode.Horizontal)
                ' For a width of 30, the body shadow starts at x 15 and is 15 wide, covering the
                ' right half.
                BodyShadowRect = New Rectangle(Me.ClientRectangle.Right - CType(Me.ClientRectangle.Width * 0.5, Integer), Me.ClientRectangle.Y, CType(Me.Width * 0.5, Integer), Me.Height)
                ShadowPath.AddRectangle(BodyShadowRect)
                BodyShadowBrush = New LinearGradientBrush(BodyShadowRect, Color.FromArgb(50, 100, 100, 100), Color.Transparent, LinearGradientMode.Horizontal)
                ' Keeps the glow's X and moves its center to the vertical middle of the outline's
                ' bounds.
                Hover.CenterPoint = New Point(CType(Hover.CenterPoint.X, Integer), CType(Hover.Rectangle.Bottom - CType(Hover.Rectangle.Height * 0.5, Integer), Integer))
            Else
                TopBodyColor = New LinearGradientBrush(Me.ClientRectangle, Me._BodyTopColor, Me._BodyBottomColor, LinearGradientMode.Vertical)
                ShadowBrush = New LinearGradientBrush(Me.ClientRectangle, Color.FromArgb(100, 50, 50, 50), Color.Transparent, LinearGradientMode.Vertical)
                InnerBorderBrush = New LinearGradientBrush(Me.ClientRectangle, Me._InnerBorderStartColor, Me._InnerBorderEndColor, LinearGradientMode.Vertical)
                ' For a 100 by 30 control, the gloss path is built on 5, 0, 89, 14, the top half
                ' inset 5 pixels on each side, and the brush spans 0, 0, 99, 15.
                InnerCutoutRect = New Rectangle(Me.ClientRectangle.X, Me.ClientRectangle.Y, Me.ClientRectangle.Width - 1, CType(Me.ClientSize.Height * 0.5, Integer))
                InnerCutoutPath = Me.GetEllRect(New Rectangle(Me.ClientRectangle.X + 5, Me.ClientRectangle.Y, Me.ClientRectangle.Width - 11, CType(Me.ClientSize.Height * 0.5, Integer) - 1))
                InnerCutoutBrush = New LinearGradientBrush(InnerCutoutRect, Color.FromArgb(225, 255, 255, 255), Color.FromArgb(50, 255, 255, 255), LinearGradientMode.Vertical)
                ' The ellipse starts at 60 percent of the height and is half the height tall, so
                ' with a height of 30 it covers 18 to 33, and the clip trims the part below 30.
                BodyShadowRect = New Rectangle(Me.ClientRectangle.X, Me.ClientRectangle.Y + CType(Me.Height * 0.6, Integer), Me.Width, CType(Me.Height * 0.5, Integer))
                ShadowPath.AddEllipse(BodyShadowRect)
                BodyShadowBrush = New LinearGradientBrush(BodyShadowRect, Color.FromArgb(50, 100, 100, 100), Color.Transparent, LinearGradientMode.Vertical)
                ' Moving the center to the bottom edge makes the glow rise from below.
                Hover.CenterPoint = New Point(CType(Hover.CenterPoint.X, Integer), CType(Hover.Rectangle.Bottom, Integer))
            End If
            TopBodyColor.GammaCorrection = Me._GammaCorrection
            ' A 7-pixel stroke along the outline, of which the clip leaves about 3 to 4 pixels
            ' visible as an edge shadow.
            Dim shadowPen As Pen = New Pen(ShadowBrush, 7)
            '''''''-------------------------------------------------------------------------------
            If Me.PRP_透明スタイル Then
                If Me._Hov Then
                    g.FillPath(TopBodyColor, path)
                    g.FillPath(ShadowBrush, path)
                End If
            Else
                g.FillPath(TopBodyColor, path)
                g.FillPath(ShadowBrush, path)
            End If
            '''''''-------------------------------------------------------------------------------
            g.DrawPath(shadowPen, path)

            '''''''-------------------------------------------------------------------------------
            Dim GP As GraphicsPath = New GraphicsPath
            ' The text is centered in the full control area, not the outline, and can overflow the
            ' clip, in which case it is cut at the edge.
            Dim TextRectangle As Rectangle = New Rectangle(0, 0, Me.Width - 1, Me.Height - 1)
            Dim formatprinting As New StringFormat
            With formatprinting
                .Alignment = StringAlignment.Center
                .LineAlignment = StringAlignment.Center
            End With
            ' The text is bold, whatever the Font's own style. emSize is the point size times 1.2,
            ' so a 9 pt font gives 10.8.
            GP.AddString(Me.Text, _
                         Me.Font.FontFamily, _
                         FontStyle.Bold, _
                         CType(Me.Font.SizeInPoints * 1.2, Single), _
                         TextRectangle, _
                         formatprinting)

            '''''''-------------------------------------------------------------------------------
            g.FillPath(BodyShadowBrush, ShadowPath)
            '''''''-------------------------------------------------------------------------------
            g.DrawPath(New Pen(InnerBorderBrush, Me._InnerBorderWidth), path)
            g.DrawPath(New Pen(ShadowBrush, Me._InnerShadowWidth), path)
            g.FillPath(New SolidBrush(Me.ForeColor), GP)
            '''''''-------------------------------------------------------------------------------
            If Me._Hov Then
                ' With hover on, the glow and either the light gloss tint or the pressed darkening
                ' are painted over the text, so the text is filled again and then the gloss is
                ' laid on top last.
                g.FillPath(Hover, path)
                If Not Me._Pressed Then
                    g.FillPath(New SolidBrush(Color.FromArgb(20, 255, 255, 255)), InnerCutoutPath)
                Else
                    g.FillPath(New SolidBrush(Color.FromArgb(30, 0, 0, 0)), path)
                End If
                g.FillPath(New SolidBrush(Me.ForeColor), GP)
                g.FillPath(InnerCutoutBrush, InnerCutoutPath)
            Else
                g.FillPath(InnerCutoutBrush, InnerCutoutPath)
            End If

            '''''''-------------------------------------------------------------------------------
            g.ResetClip()
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.DrawPath(BorderPen, path)

            '-------------------------------------------------------------------------------
            GP.Dispose()
            TopBodyColor.Dispose()
            path.Dispose()
            bodyPath.Dispose()
            ShadowPath.Dispose()
            Hover.Dispose()
            InnerCutoutPath.Dispose()
            InnerCutoutBrush.Dispose()
            InnerBorderBrush.Dispose()
            BodyShadowBrush.Dispose()
            formatprinting.Dispose()
            ClipRegion.Dispose()

            shadowPen.Dispose()
            ShadowBrush.Dispose()
            '-------------------------------------------------------------------------------
            BorderPen.Dispose()
            BorderBrush.Dispose()
            '-------------------------------------------------------------------------------
        Catch ex As Exception

        End Try
        ' Runs whether or not the drawing block threw.
        g.Dispose()

        Return bmp
        '_-------------------------------------------------------------------------------
    End Function

    ''' <summary>
    ''' Builds a capsule: when wider than tall, two half-circles with a diameter equal to the height
    ''' are joined by straight edges; when square, a circle; when taller, two half-circles with a
    ''' diameter equal to the width, top and bottom. For a 100 by 30 rectangle, the arcs sit on the
    ''' squares at x 0 and x 70, each 30 pixels across.
    ''' </summary>
    Public Function GetEllRect(ByVal Rect As Rectangle) As GraphicsPath
        Dim path As New GraphicsPath
        If Rect.Height < Rect.Width Then
            ' The arc starts at 90 degrees (bottom) and sweeps 180 degrees through the left side
            ' to the top; the next arc continues from the top of the right square, and AddArc
            ' joins the two with a straight line.
            path.AddArc(New Rectangle(Rect.X, Rect.Y, Rect.Height, Rect.Height), 90, 180)
            path.AddArc(New Rectangle(Rect.Right - Rect.Height, Rect.Y, Rect.Height, Rect.Height), -90, 180)
            ' Closing the figure adds the bottom straight edge back to the start.
            path.CloseAllFigures()
        ElseIf Rect.Height = Rect.Width Then
            path.AddEllipse(Rect)
        Else
            ' The top arc runs from the left through the top to the right; the bottom arc then
            ' runs from the right through the bottom to the left, and closing the figure supplies
            ' the left side.
            path.AddArc(New Rectangle(Rect.X, Rect.Y, Rect.Width, Rect.Width), 180, 180)
            path.AddArc(New Rectangle(Rect.Left, Rect.Bottom - Rect.Width, Rect.Width, Rect.Width), 0, 180)
            path.CloseAllFigures()
        End If
        Return path
    End Function

End Class
