' Stand-in for the DevComponents DotNetBar controls, written from ezFiler's callers (src/).
' The enums and the looks-only settings the designer files set. Each setting is a plain
' property that holds its value; the few the stand-in draws with are read by the controls.
Imports System.Drawing

Namespace DevComponents.DotNetBar

    Public Enum eBallonStyle
        Office2007Alert
    End Enum

    Public Enum eBarType
        StatusBar
    End Enum

    Public Enum eBorderType
        None
        SingleLine
    End Enum

    Public Enum eButtonColor
        Blue
        BlueWithBackground
        Flat
        Orange
        OrangeWithBackground
    End Enum

    Public Enum eCheckBoxStyle
        CheckBox
        RadioButton
    End Enum

    Public Enum eColorSchemePart
        None
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum

    Public Enum eCornerType
        Square
    End Enum

    Public Enum eDotNetBarStyle
        StyleManagerControlled
        Metro
        Office2007
    End Enum

    Public Enum eItemAlignment
        Near
        Far
    End Enum

    Public Enum eMenuVisibility
        VisibleAlways
    End Enum

    Public Enum eStyle
        Metro
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
    End Enum

    Public Enum eStyleTextAlignment
        Near
        Center
    End Enum

    Public Enum eTabStripAlignment
        Top
        Left
    End Enum

    Public Enum eTipPosition
        Bottom
        Right
    End Enum

    Public Enum eWatermarkBehavior
        HideNonEmpty
        HideNonFocused
        HideNonInteractive
    End Enum

    Public Enum ImageAlignment
        TopLeft
        MiddleLeft
        MiddleCenter
    End Enum

    ''' <summary>A colour given outright, or else by the part of the theme it follows.</summary>
    Public Class SchemeColor
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As eColorSchemePart

        ''' <summary>The colour to draw with: Color, else the theme's part, else fallback.</summary>
        Friend Function Resolve(ByVal fallback As Color) As Color
            If Not Color.IsEmpty Then Return Color
            If ColorSchemePart <> eColorSchemePart.None Then Return Scheme.PartColor(ColorSchemePart)
            Return fallback
        End Function
    End Class

    ''' <summary>PanelEx.Style: how the panel fills, frames and places its caption.</summary>
    Public Class ItemStyle
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property LineAlignment As StringAlignment = StringAlignment.Center
        Public Property BackColor1 As New SchemeColor
        Public Property BackColor2 As New SchemeColor
        Public Property BorderColor As New SchemeColor
        Public Property ForeColor As New SchemeColor
        Public Property Border As eBorderType
        Public Property Font As Font
        Public Property GradientAngle As Integer
    End Class

    ''' <summary>BackgroundStyle, Border and the GroupPanel styles: looks only.</summary>
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property CornerType As eCornerType
        Public Property CornerDiameter As Integer
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextLineAlignment As eStyleTextAlignment
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTopWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderColor As Color
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property TextColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>ButtonX.Shape: looks only.</summary>
    Public Class RoundRectangleShapeDescriptor
        Public Sub New(ByVal cornerSize As Integer)
            Me.CornerSize = cornerSize
        End Sub

        Friend ReadOnly Property CornerSize As Integer
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Validator

    Public Enum eHighlightColor
        None
        Red
    End Enum

End Namespace

Namespace DevComponents.DotNetBar.Rendering

    ''' <summary>SuperTabControlPanel.PanelColor and the tables inside it: looks only.</summary>
    Public Class SuperTabPanelColorTable
        Public Property Bottom As SuperTabPanelItemColorTable
    End Class

    Public Class SuperTabPanelItemColorTable
        Public Property Background As SuperTabLinearGradientColorTable
    End Class

    Public Class SuperTabLinearGradientColorTable
        Public Property AdaptiveGradient As Boolean
        Public Property Colors As Color()
    End Class

End Namespace
