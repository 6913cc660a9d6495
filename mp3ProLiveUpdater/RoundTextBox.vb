' Draws a 1-pixel outline with 4-pixel clipped corners in LineColor around the control on every
' Paint event. The corner points are rebuilt in each paint from the current Width and Height, so
' the outline follows resizing. Changing LineColor calls Refresh so the new color shows at once.
Imports System.ComponentModel

Public Class RoundTextBox

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private LineClr As Color = Color.White
    Dim p(8) As Point

#Region " Properties "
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
#End Region

    Private Sub RoundTextBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ResizeRedraw makes a resize repaint the whole control, so the outline does not leave
        ' stale edges behind.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)

        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.UpdateStyles()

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

    Private Sub RoundTextBox_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            Me.SuspendLayout()
            With e.Graphics
                .TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
                .SmoothingMode = Drawing.Drawing2D.SmoothingMode.HighSpeed
                ' Rebuilt on every paint so the corners match the current size; the ninth point
                ' repeats the first to close the polygon.
                p(0) = New Point(0, 4)
                p(1) = New Point(4, 0)
                p(2) = New Point(Me.Width - 5, 0)
                p(3) = New Point(Me.Width - 1, 4)
                p(4) = New Point(Me.Width - 1, Me.Height - 5)
                p(5) = New Point(Me.Width - 5, Me.Height - 1)
                p(6) = New Point(4, Me.Height - 1)
                p(7) = New Point(0, Me.Height - 5)
                p(8) = New Point(0, 4)

                Using Line As New System.Drawing.Pen(LineClr)
                    .DrawPolygon(Line, p)
                End Using
            End With
            Me.ResumeLayout()
        Catch
        End Try
    End Sub

End Class
