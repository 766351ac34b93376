''' <summary>
''' An on/off switch: a click flips On_Off. On shows the knob right on a blue track, off shows it left on
''' a grey one.
''' </summary>
Class OnOff
    Inherits Control

    Private mOn_Off As Boolean
    Property On_Off As Boolean
        Get
            Return mOn_Off
        End Get
        Set(ByVal v As Boolean)
            mOn_Off = v
            Invalidate()
        End Set
    End Property

    Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        ' Every click flips the switch, so two quick clicks are two clicks and not a double click.
        SetStyle(ControlStyles.StandardDoubleClick, False)
        Cursor = Cursors.Hand
    End Sub

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        On_Off = Not On_Off
        MyBase.OnClick(e)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        With e.Graphics
            .FillRectangle(New SolidBrush(If(On_Off, Color.DodgerBlue, Color.FromArgb(70, 70, 70))), ClientRectangle)
            .FillRectangle(Brushes.WhiteSmoke, If(On_Off, Width - Height, 0) + 2, 2, Height - 4, Height - 4)
            .DrawRectangle(Pens.Black, 0, 0, Width - 1, Height - 1)
        End With
    End Sub

End Class
