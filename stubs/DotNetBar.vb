' Stand-in for the DevComponents DotNetBar controls (a commercial control suite that no registry
' serves). Each control is the plain WinForms control underneath; style-only members just hold
' their value.
Namespace DevComponents.DotNetBar
    Public Enum eCornerType
        [Default]
        Square
        Rounded
        Diagonal
    End Enum
    Public Enum eDotNetBarStyle
        OfficeXP
        Office2003
        VS2005
        Office2007
        StyleManagerControlled = 9
    End Enum
    Public Enum eShortcut
        None
        AltDownArrow
    End Enum
    Public Enum eColorSchemePart
        None
        BarBackground
        BarBackground2
        BarDockedBorder
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum
    Public Enum eStyleBorderType
        None
        Solid
    End Enum
    Public Enum eBorderType
        None
        SingleLine
    End Enum
    Public Enum eButtonColor
        None
        BlueWithBackground
        Orange
        OrangeWithBackground
    End Enum

    ''' <summary>
    ''' The look of a control's background or border; only held.
    ''' </summary>
    Public Class BackgroundStyle
        Public Property CornerType As eCornerType
        Public Property [Class] As String = ""
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property BorderTop As eStyleBorderType
        Public Property BorderTopColorSchemePart As eColorSchemePart
        Public Property BorderTopWidth As Integer
    End Class

    Public Class StyleColor
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    Public Class PanelStyle
        Public Property Alignment As StringAlignment
        Public Property BackColor1 As New StyleColor
        Public Property BackColor2 As New StyleColor
        Public Property Border As eBorderType
        Public Property BorderColor As New StyleColor
        Public Property ForeColor As New StyleColor
        Public Property GradientAngle As Integer
    End Class

    Public Class RoundRectangleShapeDescriptor
        Public ReadOnly Property CornerSize As Integer
        Public Sub New(ByVal cornerSize As Integer)
            Me.CornerSize = cornerSize
        End Sub
    End Class

    Public Class OfficeForm
        Inherits Form
        ''' <summary>
        ''' EnableGlass only holds its value here, while the real OfficeForm uses it to turn on the
        ''' desktop glass frame, so the form keeps the plain WinForms frame.
        ''' </summary>
        Public Property EnableGlass As Boolean
    End Class

    Public Class LabelX
        Inherits Label
        Public Property BackgroundStyle As New BackgroundStyle
    End Class

    Public Class ButtonX
        Inherits Button
        ''' <summary>
        ''' An icon-font character drawn beside the text by the real control; only held here.
        ''' </summary>
        Public Property Symbol As String = ""
        Public Property SymbolColor As Color
        Public Property SymbolSize As Single
        Public Property Shape As RoundRectangleShapeDescriptor
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
    End Class

    Public Class PanelEx
        Inherits Panel
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public Property Style As New PanelStyle
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Controls
    ''' <summary>
    ''' The real combo draws its own items, so the designer sets OwnerDrawFixed; this one draws
    ''' each item's text.
    ''' </summary>
    Public Class ComboBoxEx
        Inherits ComboBox
        Public Property Style As eDotNetBarStyle

        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 Then TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, e.ForeColor, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    Public Class CheckBoxX
        Inherits CheckBox
        Public Property BackgroundStyle As New BackgroundStyle
        Public Property Style As eDotNetBarStyle
        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(ByVal value As Color)
                ForeColor = value
            End Set
        End Property
    End Class

    Public Class TextBoxX
        Inherits TextBox
        Public Property Border As New BackgroundStyle
        ''' <summary>
        ''' PreventEnterBeep only holds its value here, while the real TextBoxX uses it to stop the
        ''' beep that Enter gives in a single-line box, so that beep can still sound.
        ''' </summary>
        Public Property PreventEnterBeep As Boolean
    End Class
End Namespace
