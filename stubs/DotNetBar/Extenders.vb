' Stand-in for the DevComponents DotNetBar controls, written from ezFiler's callers (src/).
' Components that add to other controls: balloon tips, shown as tooltips, and the focus
' highlighter.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms

Namespace DevComponents.DotNetBar

    ''' <summary>
    ''' Shows each control's balloon caption and text, one above the other, as its tooltip, also
    ''' while the window is not the active one.
    ''' </summary>
    Public Class BalloonTip
        Inherits Component

        Private ReadOnly _tip As New ToolTip With {.ShowAlways = True}
        Private ReadOnly _captions As New Dictionary(Of Control, String)
        Private ReadOnly _texts As New Dictionary(Of Control, String)

        Public Property CaptionIcon As Icon
        Public Property DefaultBalloonWidth As Integer
        Public Property ShowCloseButton As Boolean
        Public Property Style As eBallonStyle

        ''' <summary>Seconds a tip stays up.</summary>
        Public Property AutoCloseTimeOut As Integer
            Get
                Return _tip.AutoPopDelay \ 1000
            End Get
            Set(ByVal value As Integer)
                If value > 0 Then _tip.AutoPopDelay = value * 1000
            End Set
        End Property

        Public Sub SetBalloonCaption(ByVal control As Control, ByVal caption As String)
            _captions(control) = caption
            ShowTip(control)
        End Sub

        Public Sub SetBalloonText(ByVal control As Control, ByVal text As String)
            _texts(control) = text
            ShowTip(control)
        End Sub

        Private Sub ShowTip(ByVal control As Control)
            Dim caption As String = Nothing, text As String = Nothing
            _captions.TryGetValue(control, caption)
            _texts.TryGetValue(control, text)
            _tip.SetToolTip(control, String.Join(Environment.NewLine,
                                                 {caption, text}.Where(Function(s) Not String.IsNullOrEmpty(s))))
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then _tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Validator

    ''' <summary>
    ''' Frames the focused control, of those given SetHighlightOnFocus, in FocusHighlightColor;
    ''' the frame is drawn on the control's parent. LicenseKey is held only.
    ''' </summary>
    Public Class Highlighter
        Inherits Component

        Private ReadOnly _controls As New HashSet(Of Control)
        Private ReadOnly _parents As New HashSet(Of Control)

        Public Property ContainerControl As Control
        Public Property FocusHighlightColor As eHighlightColor = eHighlightColor.Red
        Public Property LicenseKey As String = ""

        Public Sub SetHighlightOnFocus(ByVal control As Control, ByVal highlight As Boolean)
            If highlight AndAlso _controls.Add(control) Then
                AddHandler control.Enter, AddressOf FocusMoved
                AddHandler control.Leave, AddressOf FocusMoved
            ElseIf Not highlight AndAlso _controls.Remove(control) Then
                RemoveHandler control.Enter, AddressOf FocusMoved
                RemoveHandler control.Leave, AddressOf FocusMoved
            End If
        End Sub

        Private Sub FocusMoved(ByVal sender As Object, ByVal e As EventArgs)
            Dim control As Control = DirectCast(sender, Control)
            If control.Parent Is Nothing Then Return
            If _parents.Add(control.Parent) Then AddHandler control.Parent.Paint, AddressOf PaintFrames
            control.Parent.Invalidate(Rectangle.Inflate(control.Bounds, 3, 3))
        End Sub

        Private Sub PaintFrames(ByVal sender As Object, ByVal e As PaintEventArgs)
            If FocusHighlightColor = eHighlightColor.None Then Return
            Using p As New Pen(Color.Red, 2)
                For Each c As Control In _controls.Where(Function(x) x.Parent Is sender AndAlso x.Visible AndAlso x.ContainsFocus)
                    e.Graphics.DrawRectangle(p, Rectangle.Inflate(c.Bounds, 1, 1))
                Next
            End Using
        End Sub
    End Class

End Namespace
