' Stand-in for the DevComponents DotNetBar controls, written from ezFiler's callers (src/).
' Themes and the two form kinds: a theme is a name with a canvas and a base colour; setting
' StyleManager.MetroColorGeneratorParameters repaints the open forms in it.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports DevComponents.DotNetBar.Metro.ColorTables

Namespace DevComponents.DotNetBar.Metro.ColorTables

    ''' <summary>A theme: the canvas (background) colour and the base (accent) colour.</summary>
    Public Class MetroColorGeneratorParameters
        Public Sub New(ByVal canvasColor As Color, ByVal baseColor As Color)
            Me.New("", canvasColor, baseColor)
        End Sub

        Private Sub New(ByVal themeName As String, ByVal canvasColor As Color, ByVal baseColor As Color)
            Me.ThemeName = themeName
            Me.CanvasColor = canvasColor
            Me.BaseColor = baseColor
        End Sub

        Public ReadOnly Property ThemeName As String
        Friend ReadOnly Property CanvasColor As Color
        Friend ReadOnly Property BaseColor As Color

        ''' <summary>The named themes, the first being the designer's own colours.</summary>
        Public Shared Function GetAllPredefinedThemes() As MetroColorGeneratorParameters()
            Return {
                New MetroColorGeneratorParameters("Blue", Color.White, Color.FromArgb(43, 87, 154)),
                New MetroColorGeneratorParameters("Teal", Color.White, Color.FromArgb(0, 128, 128)),
                New MetroColorGeneratorParameters("Green", Color.FromArgb(248, 252, 248), Color.FromArgb(56, 118, 29)),
                New MetroColorGeneratorParameters("Purple", Color.FromArgb(252, 250, 255), Color.FromArgb(104, 33, 122)),
                New MetroColorGeneratorParameters("Red", Color.FromArgb(255, 251, 250), Color.FromArgb(164, 38, 44)),
                New MetroColorGeneratorParameters("Graphite", Color.FromArgb(245, 245, 245), Color.FromArgb(64, 64, 64))}
        End Function
    End Class

End Namespace

Namespace DevComponents.DotNetBar

    ''' <summary>Holds the theme the whole program is drawn in.</summary>
    Public Class StyleManager
        Inherits Component

        Private Shared _theme As MetroColorGeneratorParameters =
            Metro.ColorTables.MetroColorGeneratorParameters.GetAllPredefinedThemes()(0)

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ManagerStyle As eStyle

        ''' <summary>The theme in force; setting it repaints every open form in it.</summary>
        Public Shared Property MetroColorGeneratorParameters As MetroColorGeneratorParameters
            Get
                Return _theme
            End Get
            Set(ByVal value As MetroColorGeneratorParameters)
                If value Is Nothing Then Return
                _theme = value
                For Each f As Form In Application.OpenForms
                    Scheme.Apply(f)
                Next
            End Set
        End Property

        ''' <summary>The same theme, as the designer sets it on its StyleManager.</summary>
        Public Property MetroColorParameters As MetroColorGeneratorParameters
            Get
                Return MetroColorGeneratorParameters
            End Get
            Set(ByVal value As MetroColorGeneratorParameters)
                MetroColorGeneratorParameters = value
            End Set
        End Property
    End Class

    ''' <summary>The colours of the current theme, as the controls draw with them.</summary>
    Friend Module Scheme
        Public ReadOnly Property Canvas As Color
            Get
                Return StyleManager.MetroColorGeneratorParameters.CanvasColor
            End Get
        End Property

        Public ReadOnly Property Base As Color
            Get
                Return StyleManager.MetroColorGeneratorParameters.BaseColor
            End Get
        End Property

        ''' <summary>The base colour mixed into the canvas: amount 0 is canvas, 1 is base.</summary>
        Public Function Tint(ByVal amount As Double) As Color
            Dim c As Color = Canvas, b As Color = Base
            Return Color.FromArgb(CInt(c.R + (CInt(b.R) - c.R) * amount),
                                  CInt(c.G + (CInt(b.G) - c.G) * amount),
                                  CInt(c.B + (CInt(b.B) - c.B) * amount))
        End Function

        Public Function PartColor(ByVal part As eColorSchemePart) As Color
            Select Case part
                Case eColorSchemePart.PanelBackground : Return Canvas
                Case eColorSchemePart.PanelBackground2 : Return Tint(0.06)
                Case eColorSchemePart.PanelBorder : Return Tint(0.6)
                Case eColorSchemePart.PanelText : Return Base
                Case Else : Return Color.Empty
            End Select
        End Function

        ''' <summary>Gives a form the theme's canvas and repaints it and all its controls.</summary>
        Public Sub Apply(ByVal f As Form)
            If TypeOf f Is Metro.MetroForm Then f.BackColor = Canvas
            Repaint(f)
        End Sub

        ''' <summary>Invalidates c and every control under it; Mono's Invalidate(True) reaches only the first level.</summary>
        Private Sub Repaint(ByVal c As Control)
            c.Invalidate()
            For Each child As Control In c.Controls
                Repaint(child)
            Next
        End Sub

        ''' <summary>Fills r with a vertical blend from top to bottom colour.</summary>
        Public Sub FillBlend(ByVal g As Graphics, ByVal r As Rectangle, ByVal top As Color, ByVal bottom As Color)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Using br As New LinearGradientBrush(r, top, bottom, LinearGradientMode.Vertical)
                g.FillRectangle(br, r)
            End Using
        End Sub
    End Module

    ''' <summary>
    ''' A balloon: a small borderless window filled from BackColor down to BackColor2 and framed
    ''' in BorderColor. Its caption and tip settings are held only.
    ''' </summary>
    Public Class Balloon
        Inherits Form

        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property BackColor2 As Color = Color.Empty
        Public Property BorderColor As Color = SystemColors.ControlDarkDark
        Public Property CaptionFont As Font
        Public Property ShowCloseButton As Boolean = True
        Public Property TipPosition As eTipPosition
        Public Property TipOffset As Integer

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            Scheme.FillBlend(e.Graphics, ClientRectangle, BackColor, If(BackColor2.IsEmpty, BackColor, BackColor2))
            Using p As New Pen(BorderColor)
                e.Graphics.DrawRectangle(p, 0, 0, ClientSize.Width - 1, ClientSize.Height - 1)
            End Using
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Metro

    ''' <summary>A form drawn in the current theme. TitleText, a marked-up title, is held only.</summary>
    Public Class MetroForm
        Inherits Form

        Public Property TitleText As String = ""

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            Scheme.Apply(Me)
            MyBase.OnLoad(e)
        End Sub
    End Class

End Namespace
