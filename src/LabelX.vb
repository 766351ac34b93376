''' <summary>
''' A label that widens itself to its whole text. With IsLink set, it is underlined while hovered and a
''' click opens Link through the shell.
''' </summary>
Class LabelX
    Inherits Control

    Private State As MouseStates
    Property IsLink As Boolean
    Property Link As String

    Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer, True)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim F = If(IsLink AndAlso State = MouseStates.Over, New Font(Font, FontStyle.Underline), Font)
        TextRenderer.DrawText(e.Graphics, Text, F, Point.Empty, ForeColor)
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        Width = TextRenderer.MeasureText(Text, Font).Width + 4
        Invalidate()
        MyBase.OnTextChanged(e)
    End Sub

    Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
        State = MouseStates.Over
        If IsLink Then Cursor = Cursors.Hand
        Invalidate()
        MyBase.OnMouseEnter(e)
    End Sub
    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        State = MouseStates.None
        Invalidate()
        MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        If IsLink Then Process.Start(Link)
        MyBase.OnClick(e)
    End Sub

End Class
