' Draws a fixed 16 by 16 pixel button-like control whose glyph is its Text, drawn in the Marlett
' symbol font over a diagonal gradient with a gray border. Hover and leave events set State and
' invalidate the control, and OnPaint then makes GlyphBrush light gray while the mouse hovers or
' black after it leaves. GlyphBrush is first created in OnHandleCreated, so painting relies on the
' handle already existing.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Windows.Forms
Class BasicControl
    Inherits Control
    ''' <summary>
    ''' Only Over and None replace the glyph brush; any other value keeps whichever brush was last
    ''' used.
    ''' </summary>
    Private State As MouseStates
    Private GradientStart As Color
    Private GlyphBrush As SolidBrush
    ''' <summary>
    ''' Runs at every paint, so a resize from a designer or layout snaps back to 16 by 16 before
    ''' drawing.
    ''' </summary>
    Private Sub SetSize()
        If Width <> 16 Then Width = 16
        If Height <> 16 Then Height = 16
    End Sub

    Sub New()
        Font = New Font("Marlett", 12, FontStyle.Bold)
    End Sub
    Protected Overrides Sub OnHandleCreated(e As EventArgs)
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer, True)
        DoubleBuffered = True
        ' Copies the container's color, so the control must already have a parent when its handle
        ' is created.
        BackColor = Parent.BackColor
        MyBase.ForeColor = Color.White
        Font = New Font("Marlett", 12, FontStyle.Bold)
        ' No glyph is drawn until Text is set after the handle exists.
        Text = ""
        GradientStart = Color.FromArgb(234, 224, 218)

        GlyphBrush = New SolidBrush(Color.FromArgb(222, 222, 222))
        MyBase.OnHandleCreated(e)
    End Sub
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        SetSize()
        With e.Graphics
            .SmoothingMode = SmoothingMode.HighQuality
            .Clear(Color.Transparent)
            Dim Gradient As New LinearGradientBrush(New Point(0, 0), New Point(Width - 1, Height - 1), GradientStart, Color.FromArgb(60, 60, 60))
            .FillRectangle(Gradient, ClientRectangle)
            Gradient.Dispose()
            Select Case State
                Case MouseStates.Over
                    GlyphBrush.Dispose() : GlyphBrush = New SolidBrush(Color.FromArgb(222, 222, 222))
                Case MouseStates.None
                    GlyphBrush.Dispose() : GlyphBrush = New SolidBrush(Color.FromArgb(0, 0, 0))
            End Select
            .DrawRectangle(Pens.Gray, ClientRectangle)
            .DrawString(Text, Font, GlyphBrush, New Point(-2, 0))
        End With
    End Sub
    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        State = MouseStates.None
        Invalidate()
        MyBase.OnMouseLeave(e)
    End Sub
    Protected Overrides Sub OnMouseHover(ByVal e As EventArgs)
        MyBase.OnMouseHover(e)
        State = MouseStates.Over
        Invalidate()
    End Sub

End Class
