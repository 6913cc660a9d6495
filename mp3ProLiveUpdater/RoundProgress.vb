' Draws a progress bar with clipped corners: an octagon filled with BackColor1, a left-aligned
' octagon filled with a horizontal gradient from BackColor2 to BackColor3, and an outline in
' LineColor on top. The filled width comes from clsMain.GetPercent applied to Value, Max and the
' control width. The color setters call Refresh, while the Value and Max setters redraw at once
' through CreateGraphics. The Paint handler and both setters all go through PaintBar, which
' rebuilds the shared point arrays on each call.
Imports System.ComponentModel

Public Class RoundProgress

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private LineClr As Color = Color.White
    Private BackClr1 As Color = Color.Black
    Private BackClr2 As Color = Color.Black
    Private BackClr3 As Color = Color.DodgerBlue
    ''' <summary>
    ''' Nine corners of the octagon, with the last point repeating the first so the outline closes;
    ''' p traces the whole control and p2 traces the filled part.
    ''' </summary>
    Dim p(8) As Point, p2(8) As Point


    <Browsable(True), CategoryAttribute("Appearance"), _
         DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), _
         BindableAttribute(True)> Property BackColor1() As Color
        Get
            Return BackClr1
        End Get
        Set(ByVal Value As Color)
            BackClr1 = Value
            Me.Refresh()
        End Set
    End Property

    <Browsable(True), CategoryAttribute("Appearance"), _
         DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), _
         BindableAttribute(True)> Property BackColor2() As Color
        Get
            Return BackClr2
        End Get
        Set(ByVal Value As Color)
            BackClr2 = Value
            Me.Refresh()
        End Set
    End Property


    <Browsable(True), CategoryAttribute("Appearance"), _
         DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), _
         BindableAttribute(True)> Property BackColor3() As Color
        Get
            Return BackClr3
        End Get
        Set(ByVal Value As Color)
            BackClr3 = Value
            Me.Refresh()
        End Set
    End Property

    <Browsable(True), CategoryAttribute("Appearance"), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), _
     BindableAttribute(True)> Property LineColor() As Color
        Get
            Return LineClr
        End Get
        Set(ByVal Value As Color)
            LineClr = Value
            Me.Refresh()
        End Set
    End Property

    <Browsable(True), CategoryAttribute("Appearance"), _
         DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), _
         BindableAttribute(True)> Property Value() As Integer
        Get
            Return Vlu
        End Get
        Set(ByVal Value As Integer)
            ' A value outside 0 to Mx resets to 0 rather than being clamped; with Mx = 100,
            ' setting 150 or -5 both give 0.
            If Value >= 0 And Value <= Mx Then
                Vlu = Value
            Else
                Vlu = 0
            End If
            ' Draws straight onto the control instead of waiting for a Paint message, so progress
            ' shows at once.
            Using g As Graphics = Me.CreateGraphics
                PaintBar(g)
            End Using
        End Set
    End Property

    Private Vlu, Mx As Integer
    <Browsable(True), CategoryAttribute("Appearance"), _
    DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), _
    BindableAttribute(True)> Property Max() As Integer
        Get
            Return Mx
        End Get
        Set(ByVal Value As Integer)
            ' A negative maximum becomes 0; the current Vlu is not checked again here.
            If Value >= 0 Then
                Mx = Value
            Else
                Mx = 0
            End If
            Using g As Graphics = Me.CreateGraphics
                PaintBar(g)
            End Using
        End Set
    End Property

    Private Sub RoundProgress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ResizeRedraw repaints the whole control when it is resized, and PaintBar picks up the
        ' new size because it rebuilds the points on every call.
        Me.SetStyle(ControlStyles.DoubleBuffer Or _
            ControlStyles.AllPaintingInWmPaint Or _
            ControlStyles.SupportsTransparentBackColor Or _
            ControlStyles.UserPaint Or _
            ControlStyles.ResizeRedraw, True)
        Me.UpdateStyles()

        ' Each corner is cut 4 pixels in; for a 100 by 20 control the octagon runs (0,4), (4,0),
        ' (95,0), (99,4), (99,15), (95,19), (4,19), (0,15).
        p(0) = New Point(0, 4)
        p(1) = New Point(4, 0)
        p(2) = New Point(Me.Width - 5, 0)
        p(3) = New Point(Me.Width - 1, 4)
        p(4) = New Point(Me.Width - 1, Me.Height - 5)
        p(5) = New Point(Me.Width - 5, Me.Height - 1)
        p(6) = New Point(4, Me.Height - 1)
        p(7) = New Point(0, Me.Height - 5)
        p(8) = New Point(0, 4)
    End Sub

    Private Sub RoundProgress_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        PaintBar(e.Graphics)
    End Sub

    Private Sub PaintBar(ByVal g2 As Graphics)
        Try


            ' Builds the whole picture in an off-screen bitmap and copies it to g2 in one step, so
            ' background, fill and border appear together.
            Using bmp As New Bitmap(Me.Width, Me.Height), g As Graphics = Graphics.FromImage(bmp)
                Dim sz As SizeF = g.MeasureString(Me.Text, Me.Font)

                Dim x1 As Single = (Me.Width - sz.Width) / 2 - 1
                Dim y1 As Single = (Me.Height - sz.Height) / 2

                ' The result is the pixel width of the filled part and the right edge of the
                ' gradient rectangle.
                Dim Xsize As Integer = clsMain.GetPercent(Vlu, Max, Me.Width)

                Dim rect As New Rectangle(0, 0, Xsize, Me.Height)

                p(0) = New Point(0, 4)
                p(1) = New Point(4, 0)
                p(2) = New Point(Me.Width - 5, 0)
                p(3) = New Point(Me.Width - 1, 4)
                p(4) = New Point(Me.Width - 1, Me.Height - 5)
                p(5) = New Point(Me.Width - 5, Me.Height - 1)
                p(6) = New Point(4, Me.Height - 1)
                p(7) = New Point(0, Me.Height - 5)
                p(8) = New Point(0, 4)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit

                ' The background is filled first so that the progress fill and the border are
                ' drawn over it.
                Using Back As New System.Drawing.SolidBrush(BackClr1)
                    g.FillPolygon(Back, p)
                End Using

                ' The same octagon shape as p, but with its right edge at Xsize instead of the
                ' control width.
                p2(0) = New Point(0, 4)
                p2(1) = New Point(4, 0)
                p2(2) = New Point(Xsize - 5, 0)
                p2(3) = New Point(Xsize - 1, 4)
                p2(4) = New Point(Xsize - 1, Me.Height - 5)
                p2(5) = New Point(Xsize - 5, Me.Height - 1)
                p2(6) = New Point(4, Me.Height - 1)
                p2(7) = New Point(0, Me.Height - 5)
                p2(8) = New Point(0, 4)

                ' When Xsize is 0 the gradient rectangle has no width and the brush constructor
                ' throws; catching it here still lets the border and bitmap copy run.
                Try
                    Using Fill As New Drawing2D.LinearGradientBrush(rect, BackClr2, BackClr3, Drawing2D.LinearGradientMode.Horizontal)
                        g.FillPolygon(Fill, p2)
                    End Using
                Catch
                End Try

                ' The outline is drawn last so that neither fill covers it.
                Using Line As New System.Drawing.Pen(LineClr)
                    g.DrawPolygon(Line, p)
                End Using
                g2.DrawImage(bmp, 0, 0)
            End Using
        Catch
        End Try

    End Sub


End Class
