' Dark-themed ToolStrip renderer. Its constructor passes a nested ProfessionalColorTable built
' from fixed gray shades to the base renderer, which reads the table's overridden color properties
' while painting menus. One background color serves the drop-down and all three image-margin
' gradient stops, so the margin is a flat fill. Submenu arrows are forced to silver.
Imports System.Drawing.Drawing2D

Public Class Menu_Renderer

    Inherits ToolStripProfessionalRenderer

    ''' <summary>
    ''' Overridden properties return the colors stored by the five-argument constructor. The
    ''' exception is ToolStripBorder, which is fixed regardless of the arguments.
    ''' </summary>
    Public Class ProfessionalColors_Renderer

        Inherits ProfessionalColorTable

        Private mBackColor As Color

        Private mBorderColor As Color

        Private mSelectedColorStart As Color

        Private mSelectedColorEnd As Color

        Private mSelectedBorderColor As Color

        ''' <summary>
        ''' With this constructor every stored field keeps its default, empty Color value.
        ''' </summary>
        Sub New()
        End Sub

        Sub New(ByVal backColor As Color, ByVal borderColor As Color, ByVal selectedColorStart As Color, ByVal selectedColorEnd As Color, ByVal selectedBorderColor As Color)
            Me.mBackColor = backColor
            Me.mBorderColor = borderColor
            Me.mSelectedColorStart = selectedColorStart
            Me.mSelectedColorEnd = selectedColorEnd
            Me.mSelectedBorderColor = selectedBorderColor
        End Sub

        Overrides ReadOnly Property ToolStripBorder As Color
            Get
                Return Color.FromArgb(20, 20, 20)
            End Get
        End Property

        Overrides ReadOnly Property ToolStripDropDownBackground As Color
            Get
                Return mBackColor
            End Get
        End Property

        Overrides ReadOnly Property MenuItemSelected As Color
            Get
                Return mSelectedColorStart
            End Get
        End Property

        Overrides ReadOnly Property MenuItemSelectedGradientBegin As Color
            Get
                Return mSelectedColorStart
            End Get
        End Property

        Overrides ReadOnly Property MenuItemSelectedGradientEnd As Color
            Get
                Return mSelectedColorEnd
            End Get
        End Property

        Overrides ReadOnly Property MenuItemBorder As Color
            Get
                Return mSelectedBorderColor
            End Get
        End Property

        Overrides ReadOnly Property MenuBorder As Color
            Get
                Return mBorderColor
            End Get
        End Property

        Overrides ReadOnly Property ImageMarginGradientBegin As Color
            Get
                Return mBackColor
            End Get
        End Property

        Overrides ReadOnly Property ImageMarginGradientMiddle As Color
            Get
                Return mBackColor
            End Get
        End Property

        Overrides ReadOnly Property ImageMarginGradientEnd As Color
            Get
                Return mBackColor
            End Get
        End Property

    End Class

    Public Sub New()
        ' Selected start and end are the same gray, so the highlight gradient renders as a solid
        ' fill. Turning off RoundedEdges gives square corners.
        MyBase.New(New ProfessionalColors_Renderer(Color.FromArgb(40, 40, 40), Color.FromArgb(20, 20, 20), Color.FromArgb(60, 60, 60), Color.FromArgb(60, 60, 60), Color.FromArgb(80, 80, 80)))
        Me.RoundedEdges = False
    End Sub

    Protected Overrides Sub OnRenderArrow(ByVal e As System.Windows.Forms.ToolStripArrowRenderEventArgs)
        ' Setting ArrowColor before delegating makes the base class draw every arrow in silver,
        ' whatever color it would otherwise pick.
        e.ArrowColor = Color.Silver
        MyBase.OnRenderArrow(e)
    End Sub

End Class
