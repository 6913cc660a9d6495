' Draws a custom button with cut corners that changes its colours for four looks: up, mouse over,
' pressed and disabled. The colour and text properties store a value and call Refresh, which
' raises Paint. The mouse handlers record the current look in MouseState and draw it at once.
' Paint redraws from that same stored state. Every drawing goes through DrawBtn, which paints into
' an offscreen bitmap and then copies it onto the control. The outline points in p are set only in
' the Load handler, so drawing depends on Load having run first.
Imports System.Drawing.Drawing2D

Public Class RoundButton

    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " SOME PUBLIC VARIABLES AND THEIR FUNCTIONS "
    'VARIABLES
    Dim Txt As String
    ''' <summary>
    ''' Each look has its own background, text and outline colour. Over and Down have two background
    ''' colours, the top and bottom of a vertical gradient. Up and Disabled use a single solid fill.
    ''' Every look defaults to a black background, red text and a white outline.
    ''' </summary>
    Dim UpBackClr As Color = Color.Black
    Dim UpForeClr As Color = Color.Red
    Dim UpLineClr As Color = Color.White
    Dim DownBackClr1 As Color = Color.Black
    Dim DownBackClr2 As Color = Color.Black
    Dim DownForeClr As Color = Color.Red
    Dim DownLineClr As Color = Color.White
    Dim OverBackClr1 As Color = Color.Black
    Dim OverBackClr2 As Color = Color.Black
    Dim OverForeClr As Color = Color.Red
    Dim OverLineClr As Color = Color.White
    Dim DisBackClr As Color = Color.Black
    Dim DisForeClr As Color = Color.Red
    Dim DisLineClr As Color = Color.White
    'FUNCTION FOR TEXT
    <System.ComponentModel.Bindable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible), System.ComponentModel.Browsable(True), System.ComponentModel.Category("Appearance")> Public Overrides Property Text() As String
        Get
            Return Me.Txt
        End Get
        Set(ByVal Value As String)
            ' The text is kept in Txt rather than in the base Text. Refresh repaints at once, and
            ' the repaint draws the button in whatever look MouseState currently holds.
            Me.Txt = Value
            Me.Refresh()
        End Set
    End Property
    'UP FUNCTIONS
    <System.ComponentModel.Bindable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible), System.ComponentModel.Browsable(True), System.ComponentModel.Category("MouseUp")> Public Property Up_BackColor() As Color
        Get
            Return Me.UpBackClr
        End Get
        Set(ByVal Value As Color)
            ' Every colour setter follows this pattern: it stores the field and then refreshes, so
            ' a designer change shows up immediately.
            Me.UpBackClr = Value
            Me.Refresh()
        End Set
    End Property
    <System.ComponentModel.Bindable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible), System.ComponentModel.Browsable(True), System.ComponentModel.Category("MouseUp")> Public Property Up_ForeColor() As Color
        Get
            Return Me.UpForeClr
        End Get
        Set(ByVal Value As Color)
            Me.UpForeClr = Value
            Me.Refresh()
        End Set
    End Property
    <System.ComponentModel.Bindable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible), System.ComponentModel.Browsable(True), System.ComponentModel.Category("MouseUp")> Public Property Up_LineColor() As Color
        Get
            Return Me.UpLineClr
        End Get
        Set(ByVal Value As Color)
            Me.UpLineClr = Value
            Me.Refresh()
        End Set
    End Property
    'OVER FUNCTIONS
    <System.ComponentModel.Bindable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible), System.ComponentModel.Browsable(True), System.ComponentModel.Category("MouseOver")> Public Property Over_BackColor1() As Color
        Get
            Return Me.OverBackClr1
        End Get
        Set(ByVal Value As Color)
            ' Color1 is the gradient's top colour and Color2 its bottom colour. When both are
            ' equal, as in the defaults, the fill looks solid.
            Me.OverBackClr1 = Value
            Me.Refresh()
        End Set
    End Property
    <System.ComponentModel.Bindable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible), System.ComponentModel.Browsable(True), System.ComponentModel.Category("MouseOver")> Public Property Over_BackColor2() As Color
        Get
            Return Me.OverBackClr2
        End Get
        Set(ByVal Value As Color)
            Me.OverBackClr2 = Value
            Me.Refresh()
        End Set
    End Property
    <System.ComponentModel.Bindable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible), System.ComponentModel.Browsable(True), System.ComponentModel.Category("MouseOver")> Public Property Over_ForeColor() As Color
        Get
            Return Me.OverForeClr
        End Get
        Set(ByVal Value As Color)
            Me.OverForeClr = Value
            Me.Refresh()
        End Set
    End Property
    <System.ComponentModel.Bindable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible), System.ComponentModel.Browsable(True), System.ComponentModel.Category("MouseOver")> Public Property Over_LineColor() As Color
        Get
            Return Me.OverLineClr
        End Get
        Set(ByVal Value As Color)
            Me.OverLineClr = Value
            Me.Refresh()
        End Set
    End Property
    'DOWN FUNCTIONS
    <System.ComponentModel.Bindable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible), System.ComponentModel.Browsable(True), System.ComponentModel.Category("MouseDown")> Public Property Down_BackColor1() As Color
        Get
            Return Me.DownBackClr1
        End Get
        Set(ByVal Value As Color)
            ' Down_BackColor1 and Down_BackColor2 feed the same vertical gradient as the Over
            ' pair, but only while the button is pressed.
            Me.DownBackClr1 = Value
            Me.Refresh()
        End Set
    End Property
    <System.ComponentModel.Bindable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible), System.ComponentModel.Browsable(True), System.ComponentModel.Category("MouseDown")> Public Property Down_BackColor2() As Color
        Get
            Return Me.DownBackClr2
        End Get
        Set(ByVal Value As Color)
            Me.DownBackClr2 = Value
            Me.Refresh()
        End Set
    End Property
    <System.ComponentModel.Bindable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible), System.ComponentModel.Browsable(True), System.ComponentModel.Category("MouseDown")> Public Property Down_ForeColor() As Color
        Get
            Return Me.DownForeClr
        End Get
        Set(ByVal Value As Color)
            Me.DownForeClr = Value
            Me.Refresh()
        End Set
    End Property
    <System.ComponentModel.Bindable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible), System.ComponentModel.Browsable(True), System.ComponentModel.Category("MouseDown")> Public Property Down_LineColor() As Color
        Get
            Return Me.DownLineClr
        End Get
        Set(ByVal Value As Color)
            Me.DownLineClr = Value
            Me.Refresh()
        End Set
    End Property
    'DISABLED FUNCTIONS
    <System.ComponentModel.Bindable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible), System.ComponentModel.Browsable(True), System.ComponentModel.Category("Disabled")> Public Property Disabled_BackColor() As Color
        Get
            Return Me.DisBackClr
        End Get
        Set(ByVal Value As Color)
            ' The Disabled colours are used whenever Enabled is False, whatever the mouse is
            ' doing, because DrawBtn checks Enabled before it checks the look.
            Me.DisBackClr = Value
            Me.Refresh()
        End Set
    End Property
    <System.ComponentModel.Bindable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible), System.ComponentModel.Browsable(True), System.ComponentModel.Category("Disabled")> Public Property Disabled_ForeColor() As Color
        Get
            Return Me.DisForeClr
        End Get
        Set(ByVal Value As Color)
            Me.DisForeClr = Value
            Me.Refresh()
        End Set
    End Property
    <System.ComponentModel.Bindable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible), System.ComponentModel.Browsable(True), System.ComponentModel.Category("Disabled")> Public Property Disabled_LineColor() As Color
        Get
            Return Me.DisLineClr
        End Get
        Set(ByVal Value As Color)
            Me.DisLineClr = Value
            Me.Refresh()
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Nine points outline the button: an octagon with each corner cut diagonally by 4 pixels. The
    ''' last point repeats the first so the outline closes.
    ''' </summary>
    Dim p() As Point = New Point(8) {}
    ''' <summary>
    ''' Holds "Up", "Over" or "Down". DrawBtn compares it as an exact string, so any other value
    ''' draws no button.
    ''' </summary>
    Dim MouseState As String = "Up"

    Private Sub RoundButton_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'ACTIVATE DOUBLE BUFFERING
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        ' ResizeRedraw repaints the whole control when it is resized, and UpdateStyles applies the
        ' new styles straight away. The outline points keep the size the control had when Load
        ' ran.
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.UpdateStyles()
        'ASSIGN POINTS OF POLYGON - TAKING NORMAL RECTANGLE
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

    Private Sub RoundButton_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' A system repaint, such as after the control was covered, draws the look the mouse
        ' handlers last stored.
        DrawBtn(e.Graphics, MouseState)
    End Sub

    Private Sub RoundButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter
        ' The state is stored first and then drawn straight onto the control, so the change shows
        ' without waiting for a Paint message.
        MouseState = "Over"
        Using g As Graphics = Me.CreateGraphics()
            DrawBtn(g, "Over")
        End Using
    End Sub

    Private Sub RoundButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ' The pressed look is also saved in MouseState, so a repaint during the press keeps the
        ' text offset and the Down colours.
        MouseState = "Down"
        Using g As Graphics = Me.CreateGraphics()
            DrawBtn(g, "Down")
        End Using
    End Sub

    Private Sub RoundButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        ' Releasing the button returns to the Up look even if the pointer is still over the
        ' control. The Over look comes back only on the next MouseEnter.
        MouseState = "Up"
        Using g As Graphics = Me.CreateGraphics()
            DrawBtn(g, "Up")
        End Using
    End Sub

    Private Sub RoundButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        ' Leaving resets the look to Up. This covers the case where the pointer leaves without a
        ' MouseUp over the control.
        MouseState = "Up"
        Using g As Graphics = Me.CreateGraphics()
            DrawBtn(g, "Up")
        End Using
    End Sub


    ''' <summary>
    ''' Renders the look named by Type onto g2. The whole picture is first drawn into a bitmap the
    ''' size of the control and then copied in one DrawImage, which avoids visible flicker between
    ''' the fill, the outline and the text. Any exception is swallowed by the empty Catch. For
    ''' example, a control with zero width makes the Bitmap constructor throw, and nothing is drawn
    ''' for that call.
    ''' </summary>
    Private Sub DrawBtn(ByVal g2 As Graphics, ByVal Type As String)
        Try
            'DECLARING NECESSARY GRAPHICS EQUIPMENTS LIKE BITMAP,GRAPHICS,ETC.
            Using bmp As New Bitmap(Me.Width, Me.Height), g As Graphics = Graphics.FromImage(bmp)
                'BITMAP WITH WIDTH OF FORM
                'GRAPHICS
                Dim r1 As New Rectangle(0, 0, Me.Width - 1, Me.Height - 1)
                'RECTANGLE TO BE OF HELP WHEN ENLARGING PAINTING BRUSH
                Dim TextSize As Drawing.SizeF
                'THIS IS FOR CENTRING TEXT AND SO THIS IS ESSENTIAL
                Dim Twidth As Single, Theight As Single
                'THE PLACES WHERE TEXT IS TO BE PLACED ON THE FORM
                'CENTRING TEXT
                TextSize = g.MeasureString(Text, Me.Font)
                ' The text is centred on the control. For example, with Width 100 and text
                ' measuring 40 wide, Twidth is 29; the text is drawn at Twidth+1, which is x 30.
                ' With Height 30 and text 14 high, Theight is 8.
                Twidth = CSng(((Me.Width - TextSize.Width) / 2)) - 1
                Theight = CSng(((Me.Height - TextSize.Height) / 2))
                'SMOOTH GRAPHICS
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                'BUTTON DRAWING AND TEXT DRAWING
                If Me.Enabled = False Then
                    ' Each look creates its own brush and pens inside a Using block, so they are
                    ' released after each draw.
                    Using Back As New SolidBrush(DisBackClr), Line As New Pen(DisLineClr), Fore As New SolidBrush(DisForeClr)
                        'DRAWING BLANK BUTTON
                        g.FillPolygon(Back, p)
                        g.DrawPolygon(Line, p)
                        'DRAWING TEXT IN THAT BUTTON
                        g.DrawString(Txt, Me.Font, Fore, (Twidth + 1), Theight)
                    End Using
                Else
                    ' If Type matches none of the three cases, nothing is painted into the bitmap,
                    ' and the empty bitmap is still copied over the control.
                    Select Case Type
                        Case "Up"
                            Using Back As New SolidBrush(UpBackClr), Line As New Pen(UpLineClr), Fore As New SolidBrush(UpForeClr)
                                'DRAWING BLANK BUTTON
                                g.FillPolygon(Back, p)
                                g.DrawPolygon(Line, p)
                                'DRAWING TEXT IN THAT BUTTON
                                g.DrawString(Txt, Me.Font, Fore, (Twidth + 1), Theight)
                            End Using
                        Case "Over"
                            ' The gradient brush spans r1 from top to bottom, so the two colours
                            ' meet across the height of the polygon.
                            Using Back As New Drawing2D.LinearGradientBrush(r1, OverBackClr1, OverBackClr2, Drawing2D.LinearGradientMode.Vertical), Line As New Pen(OverLineClr), Fore As New SolidBrush(OverForeClr)
                                'DRAWING BLANK BUTTON
                                g.FillPolygon(Back, p)
                                g.DrawPolygon(Line, p)
                                'DRAWING TEXT IN THAT BUTTON
                                g.DrawString(Txt, Me.Font, Fore, (Twidth + 1), Theight)
                            End Using
                        Case "Down"
                            ' In the pressed look the text is drawn 2 pixels lower than in the
                            ' other looks (y 10 instead of 8 in the example above), which gives
                            ' the press effect.
                            Using Back As New Drawing2D.LinearGradientBrush(r1, DownBackClr1, DownBackClr2, Drawing2D.LinearGradientMode.Vertical), Line As New Pen(DownLineClr), Fore As New SolidBrush(DownForeClr)
                                'DRAWING BLANK BUTTON
                                g.FillPolygon(Back, p)
                                g.DrawPolygon(Line, p)
                                'DRAWING TEXT IN THAT BUTTON
                                g.DrawString(Txt, Me.Font, Fore, (Twidth + 1), (Theight + 2))
                            End Using
                    End Select
                End If
                'NOW FINALLY DRAWING ONTO CONTROL
                g2.DrawImage(bmp, 0, 0)
            End Using
        Catch
        End Try
    End Sub

End Class
