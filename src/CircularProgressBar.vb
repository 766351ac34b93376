' Draws a circular progress indicator: a ring whose Color2 arc sweeps clockwise from the top in
' proportion to Value over Maximum, with a bold percentage label. Each property setter stores its
' field and calls Invalidate, so OnPaint redraws from the current state. The Value and Maximum
' setters keep mValue no greater than mMaximum, and Maximum never drops below 1.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Class CircularProgressBar
    Inherits Control

#Region " Variables, Enumerations, Events and Properties "

    Private mValue As Integer = 0

    ''' <summary>
    ''' Specifies the amount of the CircularProgressBar.
    ''' </summary>
    <Category("Theme Base")> _
        Property Value() As Integer
        Get
            Return mValue
        End Get
        Set(ByVal v As Integer)
            ' Values above Maximum are clamped to it; this setter applies no lower bound.
            If v > mMaximum Then v = mMaximum
            mValue = v
            Invalidate()
        End Set
    End Property

    Private mMaximum As Integer = 100

    ''' <summary>
    ''' Get or sets the maximum value of the CircularProgressBar.
    ''' </summary>
    <Category("Theme Base")> _
        Property Maximum() As Integer
        Get
            Return mMaximum
        End Get
        Set(ByVal v As Integer)
            ' Keeping Maximum at least 1 prevents division by zero in the angle and percentage
            ' calculations in OnPaint. Lowering Maximum below the current value pulls the value
            ' down with it.
            If v < 1 Then v = 1
            mMaximum = v
            If mValue > v Then
                mValue = v
            End If
            Invalidate()
        End Set
    End Property

    Private mLineWidth As Integer = 6

    ''' <summary>
    ''' Get or sets the line width of the CircularProgressBar.
    ''' </summary>
    <Category("Theme Base")> _
        Property LineWidth() As Integer
        Get
            Return mLineWidth
        End Get
        Set(ByVal v As Integer)
            mLineWidth = v
            Invalidate()
        End Set
    End Property

    Private mColor1 As Color = Color.RoyalBlue

    ''' <summary>
    ''' Get or sets the first alternative color of the CircularProgressBar.
    ''' </summary>
    <Category("Theme Base")> _
        Property Color1() As Color
        Get
            Return mColor1
        End Get
        Set(ByVal value As Color)
            mColor1 = value
            Invalidate()
        End Set
    End Property

    Private mColor2 As Color = Color.Fuchsia

    ''' <summary>
    ''' Get or sets the second alternative color of the CircularProgressBar.
    ''' </summary>
    <Category("Theme Base")> _
        Property Color2() As Color
        Get
            Return mColor2
        End Get
        Set(ByVal value As Color)
            mColor2 = value
            Invalidate()
        End Set
    End Property

#End Region

#Region " Draw Control "

    Sub New()
        MyBase.New()
        ' Double buffering composes the layered fills off-screen, so each Invalidate does not
        ' flicker.
        MyBase.DoubleBuffered = True
        MyBase.Size = New Size(100, 100)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        With e.Graphics

            ' Sweep angle in degrees. For example, Value 25 with Maximum 100 gives 25 * 360 / 100
            ' = 90 degrees, a quarter circle.
            Dim angle As Double = (mValue * 360) / mMaximum

            ' draw control
            .FillEllipse(New SolidBrush(Parent.BackColor), 2, 2, Width - 4, Height - 4)
            ' Layer order matters. This disc in Color1 forms the track, the pie in Color2 starts
            ' at 270 degrees (twelve o'clock) and sweeps clockwise by angle, and the inner disc in
            ' the parent's back color then hollows the centre. Only a band about mLineWidth wide
            ' stays visible.
            .FillEllipse(New SolidBrush(mColor1), 0, 0, Width - 1, Height - 1)
            .FillPie(New SolidBrush(mColor2), 0, 0, Width - 2, Height - 2, 270, CSng(angle))
            .FillEllipse(New SolidBrush(Parent.BackColor), mLineWidth, mLineWidth, Width - (mLineWidth * 2) - 2, Height - (mLineWidth * 2) - 2)
            ' Level is the rounded percentage, and the font grows with it. At 50% the size is 50 /
            ' 2 + 5 = 30 points; at 0% it is 5 points.
            Dim Level = CInt((mValue / mMaximum) * 100)
            Dim FontSize = CSng(Level / 2) + 5
            Dim DrawColor As Color
            ' Percentage bands pick the label color. Everything above 70 is lime green.
            Select Case Level
                Case 0 To 20
                    DrawColor = Color.Red
                Case 21 To 40
                    DrawColor = Color.Orange
                Case 41 To 55
                    DrawColor = Color.DodgerBlue
                Case 56 To 70
                    DrawColor = Color.LightCoral
                Case 71 To 80
                    DrawColor = Color.LimeGreen
                Case Is > 80
                    DrawColor = Color.LimeGreen
            End Select
            Dim Str = Level & "%"
            ' Far alignment right-aligns the text so it ends at x = 90. The anchor point (90, 10)
            ' is fixed and does not scale with the control's size.
            Dim SF As New StringFormat : SF.Alignment = StringAlignment.Far
            .DrawString(Str, New Font(Font.FontFamily, FontSize, FontStyle.Bold), New SolidBrush(DrawColor), 90, 10, SF)

        End With
    End Sub

#End Region

End Class
