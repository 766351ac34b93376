' Paints a dark, borderless window frame. The control docks to fill its parent, moves behind
' sibling controls and, when the parent is a Form, removes the form's border and matches its
' colors. OnPaint layers a vertical gradient, a textured area from 20 pixels down, textured strips
' along the bottom, sides and top, and the centered title from Text. Mouse moves and presses only
' trigger a repaint.
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Drawing2D
Class Theme
    Inherits Control
    Private mouseX, mouseY As Integer
    Private overExit, overMin As Boolean
    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        Dock = DockStyle.Fill
        SetStyle(ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        DoubleBuffered = True
        
        ' Keeps the frame behind the form's other controls, which it would otherwise cover once
        ' docked to fill.
        SendToBack()
        BackColor = Color.FromArgb(40, 40, 40)
        
        If TypeOf Parent Is Form Then
            With DirectCast(Parent, Form)
                .FormBorderStyle = FormBorderStyle.None
                .BackColor = Color.FromArgb(40, 40, 40)
                .ForeColor = Color.White
            End With
        End If

        MyBase.OnHandleCreated(e)
    End Sub
    
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
    MyBase.OnPaint(e)

    With e.Graphics
      .Clear(Color.FromArgb(40, 40, 40))
      ' A frame with no width or height shows nothing, and a gradient brush can't span it.
      If Width = 0 OrElse Height = 0 Then Return

      ' At 90 degrees the gradient runs top to bottom, from near-black at the top to a slightly
      ' lighter gray.
      Dim Area = New Rectangle(0, 0, Width, Height), Body = New LinearGradientBrush(Area, Color.FromArgb(25, 25, 25), Color.FromArgb(35, 35, 35), 90.0F)

      ' Body Gradient
      .FillRectangle(Body, Area)
      Body.Dispose()


      ' Exterior Full Tab
      .FillRectangle(Draw.TabBGTexture, New Rectangle(1, 20, Width - 1, Height - 1))

      ' Interior Bottom
      .FillRectangle(Draw.InnerTexture, New Rectangle(1, Height - 5, Width - 1, Height - 1))
      ' Interior Left/Right
      .FillRectangle(Draw.InnerTexture, New Rectangle(1, 1, 5, Height - 1))
      .FillRectangle(Draw.InnerTexture, New Rectangle(Width - 5, 1, 5, Height - 1))


      ' Fill Top
      .FillRectangle(Draw.InnerTexture, New Rectangle(0, 0, Width - 1, 20))

      ' Text
      Using SF As New StringFormat() With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter}
        ' The title box spans the top 26 pixels and stops 21 pixels short of the right edge; with
        ' Width 300 it is 279 wide, and longer titles end in an ellipsis.
        .DrawString(Text, Font, Brushes.LightSkyBlue, New Rectangle(0, -2, Width - 21, 26), SF)
      End Using
    End With
  End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        Invalidate()
    End Sub
    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        Invalidate()
    End Sub
    
End Class
