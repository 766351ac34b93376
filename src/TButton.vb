''' <summary>
''' A push button filled with a vertical gradient from TopColor to BottomColor, lighter while hovered
''' and reversed while pressed, with its Image on the left and its Text centred.
''' </summary>
Class TButton
    Inherits Control

    Enum ImageAlignments
        Left
    End Enum

    Private State As MouseStates
    Property TopColor As Color = Color.DodgerBlue
    Property BottomColor As Color = Color.Brown
    Property Image As Image
    Property ImageAlignment As ImageAlignments
    Property ImageSize As Size

    Sub New()
        ' Set here, not on handle creation, because the designer makes the back color transparent first.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer, True)
        ' ForeColor starts white; OnPaint uses it as the brush for the text.
        ForeColor = Color.White
        Cursor = Cursors.Hand
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        With e.Graphics
            .SmoothingMode = SmoothingMode.HighQuality
            ' While the button is pressed, the two colours are swapped, so the gradient is
            ' reversed.
            Dim Top = If(State = MouseStates.Down, BottomColor, TopColor), Bottom = If(State = MouseStates.Down, TopColor, BottomColor)
            ' An angle of 90 degrees makes the gradient run from top to bottom.
            .FillRectangle(New LinearGradientBrush(ClientRectangle, Top, Bottom, 90.0F), ClientRectangle)
            ' While the pointer is over the button, a white layer with alpha 40 of 255 lightens
            ' the gradient.
            If State = MouseStates.Over Then .FillRectangle(New SolidBrush(Color.FromArgb(40, Color.White)), ClientRectangle)
            ' The border is drawn at Width - 1 and Height - 1 because DrawRectangle covers one
            ' pixel more than its size.
            .DrawRectangle(Pens.Black, 0, 0, Width - 1, Height - 1)
            ' The image is centred vertically with integer division: with Height 30 and ImageSize
            ' height 16, its top is (30 - 16) \ 2 = 7.
            If Image IsNot Nothing Then .DrawImage(Image, New Rectangle(New Point(6, (Height - ImageSize.Height) \ 2), ImageSize))
            ' The text is centred over the whole button, so it can overlap the image.
            .DrawString(Text, Font, New SolidBrush(ForeColor), ClientRectangle, New StringFormat() With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center})
        End With
    End Sub

    Private Sub SetState(ByVal NewState As MouseStates)
        State = NewState
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
        SetState(MouseStates.Over)
        MyBase.OnMouseEnter(e)
    End Sub
    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        SetState(MouseStates.None)
        MyBase.OnMouseLeave(e)
    End Sub
    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        SetState(MouseStates.Down)
        MyBase.OnMouseDown(e)
    End Sub
    ''' <summary>
    ''' Releasing the button goes back to Over rather than None; only a MouseLeave sets None.
    ''' </summary>
    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        SetState(MouseStates.Over)
        MyBase.OnMouseUp(e)
    End Sub
    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        Invalidate()
        MyBase.OnTextChanged(e)
    End Sub

End Class
