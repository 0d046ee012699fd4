' Stand-in for the DevComponents DotNetBar controls, written from ezFiler's callers (src/).
' The containers: captioned panels, the status bar and the tab control.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Text
Imports System.Linq
Imports System.Windows.Forms

Namespace DevComponents.DotNetBar

    ''' <summary>
    ''' A panel filled and framed as its Style says, that draws its Text as a caption placed by
    ''' Style.Alignment and Style.LineAlignment.
    ''' </summary>
    Public Class PanelEx
        Inherits Panel

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        End Sub

        Public Property Style As New ItemStyle
        ''' <summary>
        ''' CanvasColor, ColorSchemeStyle and DisabledBackColor are only stored in this stub and
        ''' never read by painting; in DotNetBar, DisabledBackColor is the back colour used while
        ''' the panel is disabled.
        ''' </summary>
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            Invalidate()
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            Dim back As Color = Style.BackColor1.Resolve(BackColor)
            Scheme.FillBlend(e.Graphics, ClientRectangle, back, Style.BackColor2.Resolve(back))
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            If Style.Border <> eBorderType.None Then
                Using p As New Pen(Style.BorderColor.Resolve(SystemColors.ControlDark))
                    e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
                End Using
            End If
            If Text.Trim <> "" Then
                Dim r As Rectangle = ClientRectangle
                r.Inflate(-3, -3)
                Using sf As New StringFormat With {.Alignment = Style.Alignment, .LineAlignment = Style.LineAlignment,
                                                   .HotkeyPrefix = HotkeyPrefix.Hide},
                      br As New SolidBrush(Style.ForeColor.Resolve(ForeColor))
                    e.Graphics.DrawString(Text, If(Style.Font, Font), br, r, sf)
                End Using
            End If
            MyBase.OnPaint(e)
        End Sub
    End Class

    ''' <summary>
    ''' A status bar along an edge of the window: its items side by side, a Stretch label taking
    ''' the room the others leave. It repaints at once when an item changes, so the progress of
    ''' a long loop shows.
    ''' </summary>
    Public Class Bar
        Inherits Control
        Implements ISupportInitialize, IItemHost

        Private Const Gap As Integer = 6

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            Items = New ItemCollection(Me)
        End Sub

        Public ReadOnly Property Items As ItemCollection
        ''' <summary>
        ''' AntiAlias, BarType, Stretch and Style are kept but never read in this stub, whereas
        ''' DotNetBar's Bar uses them in its layout and drawing.
        ''' </summary>
        Public Property AntiAlias As Boolean
        Public Property BarType As eBarType
        Public Property Stretch As Boolean
        Public Property Style As eDotNetBarStyle

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Sub ItemChanged(ByVal item As BaseItem) Implements IItemHost.ItemChanged
            Invalidate()
            If IsHandleCreated AndAlso Visible Then Update()
        End Sub

        Private Shared Function ItemWidth(ByVal item As BaseItem) As Integer
            If TypeOf item Is LabelItem Then Return DirectCast(item, LabelItem).Width
            If TypeOf item Is ProgressBarItem Then Return DirectCast(item, ProgressBarItem).Width
            Return 0
        End Function

        Private Shared Function Stretches(ByVal item As BaseItem) As Boolean
            Return TypeOf item Is LabelItem AndAlso DirectCast(item, LabelItem).Stretch
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(Scheme.Base)
            Dim shown As BaseItem() = Items.Where(Function(i) i.Visible).ToArray()
            Dim spare As Integer = Width - Gap - shown.Sum(Function(i) If(Stretches(i), 0, ItemWidth(i)) + Gap)
            Dim x As Integer = Gap
            For Each item As BaseItem In shown
                Dim r As New Rectangle(x, 3, If(Stretches(item), Math.Max(0, spare), ItemWidth(item)), Height - 6)
                If TypeOf item Is ProgressBarItem Then
                    Dim done As Integer = CInt(r.Width * DirectCast(item, ProgressBarItem).Fraction)
                    g.FillRectangle(Brushes.White, r)
                    Using b As New SolidBrush(Scheme.Tint(0.55))
                        g.FillRectangle(b, r.X, r.Y, done, r.Height)
                    End Using
                    g.DrawRectangle(Pens.White, r)
                Else
                    Dim f As Font = If(TryCast(item, LabelItem)?.Font, Font)
                    TextRenderer.DrawText(g, item.Text, f, r, Color.White, TextFormatFlags.SingleLine Or
                                          TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                End If
                x = r.Right + Gap
            Next
        End Sub
    End Class

    ''' <summary>
    ''' A tab control whose tabs are items: a strip of tabs, in Tabs order, along the top or the
    ''' left edge, and for each tab its AttachedControl panel, shown only while it is selected.
    ''' A tab made invisible is left out of the strip but keeps its place: SelectedTabIndex is
    ''' always the position in Tabs. Until EndInit no SelectedTabChanged is raised.
    ''' </summary>
    <DefaultEvent("SelectedTabChanged")>
    Public Class SuperTabControl
        Inherits Control
        Implements ISupportInitialize, IItemHost

        Private _selectedIndex As Integer = -1
        Private _initializing As Boolean

        Public Event SelectedTabChanged As EventHandler(Of SuperTabStripSelectedTabChangedEventArgs)

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            Tabs = New ItemCollection(Me)
        End Sub

        Public ReadOnly Property Tabs As ItemCollection
        ''' <summary>
        ''' The control box is created but never drawn or hit-tested in this stub, unlike DotNetBar,
        ''' which shows its buttons at the end of the tab strip.
        ''' </summary>
        Public ReadOnly Property ControlBox As New SuperTabControlBox
        ''' <summary>
        ''' ReorderTabsEnabled is stored but has no effect in this stub; in DotNetBar it lets the
        ''' user drag tabs to new places.
        ''' </summary>
        Public Property ReorderTabsEnabled As Boolean
        ''' <summary>
        ''' Only Left is handled specially here, and every other alignment lays the strip along the
        ''' top, whereas DotNetBar can also place it at the bottom or right edge.
        ''' </summary>
        Public Property TabAlignment As eTabStripAlignment
        Public Property TabFont As Font
        Public Property SelectedTabFont As Font

        ''' <summary>The selected tab's position in Tabs; set before the tabs exist, it waits for them.</summary>
        Public Property SelectedTabIndex As Integer
            Get
                Return _selectedIndex
            End Get
            Set(ByVal value As Integer)
                If value = _selectedIndex Then Return
                _selectedIndex = value
                If _initializing OrElse SelectedTab Is Nothing Then Return
                ShowSelectedPanel()
                RaiseEvent SelectedTabChanged(Me, New SuperTabStripSelectedTabChangedEventArgs)
            End Set
        End Property

        Public Property SelectedTab As SuperTabItem
            Get
                If _selectedIndex < 0 OrElse _selectedIndex >= Tabs.Count Then Return Nothing
                Return TryCast(Tabs(_selectedIndex), SuperTabItem)
            End Get
            Set(ByVal value As SuperTabItem)
                Dim index As Integer = Tabs.IndexOf(value)
                If index >= 0 Then SelectedTabIndex = index
            End Set
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            ShowSelectedPanel()
        End Sub

        Private Sub ItemChanged(ByVal item As BaseItem) Implements IItemHost.ItemChanged
            If Not _initializing Then ShowSelectedPanel()
        End Sub

        ''' <summary>Shows the selected tab's panel, hides the other tabs' panels and redraws the strip.</summary>
        Private Sub ShowSelectedPanel()
            For i As Integer = 0 To Tabs.Count - 1
                Dim panel As Control = TryCast(Tabs(i), SuperTabItem)?.AttachedControl
                If panel IsNot Nothing Then panel.Visible = (i = _selectedIndex)
            Next
            PerformLayout()
            Invalidate()
        End Sub

        Private ReadOnly Property ShownTabs As IEnumerable(Of SuperTabItem)
            Get
                Return Tabs.OfType(Of SuperTabItem)().Where(Function(t) t.Visible)
            End Get
        End Property

        ''' <summary>The room a tab's image and text take, the image above (tabs on the left) or before the text.</summary>
        Private Function ContentSize(ByVal tab As SuperTabItem) As Size
            Dim text As Size = TextRenderer.MeasureText(tab.Text, If(SelectedTabFont, If(TabFont, Font)))
            Dim image As Size = If(tab.Image Is Nothing, Size.Empty, tab.Image.Size)
            If TabAlignment = eTabStripAlignment.Left Then
                Return New Size(Math.Max(text.Width, image.Width), text.Height + image.Height)
            End If
            Return New Size(text.Width + image.Width, Math.Max(text.Height, image.Height))
        End Function

        ''' <summary>The strip's width (tabs on the left) or height (tabs on top).</summary>
        Private Function StripSize() As Integer
            Dim left As Boolean = TabAlignment = eTabStripAlignment.Left
            Return Math.Max(24, ShownTabs.Select(Function(t) If(left, ContentSize(t).Width + 12, ContentSize(t).Height + 8)).
                                          DefaultIfEmpty(0).Max())
        End Function

        ''' <summary>The shown tabs, each with its place in the strip.</summary>
        Private Function TabBounds() As List(Of KeyValuePair(Of SuperTabItem, Rectangle))
            Dim result As New List(Of KeyValuePair(Of SuperTabItem, Rectangle))
            Dim strip As Integer = StripSize(), pos As Integer = 2
            For Each tab As SuperTabItem In ShownTabs
                Dim content As Size = ContentSize(tab)
                Dim r As Rectangle = If(TabAlignment = eTabStripAlignment.Left,
                                        New Rectangle(2, pos, strip - 4, content.Height + 12),
                                        New Rectangle(pos, 2, content.Width + 16, strip - 2))
                pos = If(TabAlignment = eTabStripAlignment.Left, r.Bottom, r.Right) + 2
                result.Add(New KeyValuePair(Of SuperTabItem, Rectangle)(tab, r))
            Next
            Return result
        End Function

        ''' <summary>The room left for the panels, beside or below the strip.</summary>
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim strip As Integer = StripSize()
                If TabAlignment = eTabStripAlignment.Left Then
                    Return New Rectangle(strip, 0, Math.Max(0, Width - strip), Height)
                End If
                Return New Rectangle(0, strip, Width, Math.Max(0, Height - strip))
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim strip As Integer = StripSize()
            Dim normal As Font = If(TabFont, Font), bold As Font = If(SelectedTabFont, normal)
            g.Clear(BackColor)
            Using b As New SolidBrush(Scheme.Base)
                g.FillRectangle(b, If(TabAlignment = eTabStripAlignment.Left,
                                      New Rectangle(0, 0, strip, Height), New Rectangle(0, 0, Width, strip)))
            End Using
            For Each pair As KeyValuePair(Of SuperTabItem, Rectangle) In TabBounds()
                Dim tab As SuperTabItem = pair.Key, r As Rectangle = pair.Value
                Dim selected As Boolean = tab Is SelectedTab
                If selected Then
                    Using b As New SolidBrush(BackColor)
                        g.FillRectangle(b, r)
                    End Using
                End If
                r.Inflate(-4, -4)
                If tab.Image IsNot Nothing Then
                    Dim image As Size = tab.Image.Size
                    If TabAlignment = eTabStripAlignment.Left Then
                        g.DrawImage(tab.Image, r.X + (r.Width - image.Width) \ 2, r.Y, image.Width, image.Height)
                        r = New Rectangle(r.X, r.Y + image.Height, r.Width, r.Height - image.Height)
                    Else
                        g.DrawImage(tab.Image, r.X, r.Y + (r.Height - image.Height) \ 2, image.Width, image.Height)
                        r = New Rectangle(r.X + image.Width, r.Y, r.Width - image.Width, r.Height)
                    End If
                End If
                TextRenderer.DrawText(g, tab.Text, If(selected, bold, normal), r, If(selected, Scheme.Base, Color.White),
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Dim hit As SuperTabItem = TabBounds().FirstOrDefault(Function(p) p.Value.Contains(e.Location)).Key
            If hit IsNot Nothing Then SelectedTab = hit
            MyBase.OnMouseDown(e)
        End Sub
    End Class

    ''' <summary>The page of one tab of a SuperTabControl.</summary>
    Public Class SuperTabControlPanel
        Inherits Panel

        Public Property TabItem As SuperTabItem
        Public Property PanelColor As Rendering.SuperTabPanelColorTable
    End Class

    ''' <summary>
    ''' Carries no data in this stub; in DotNetBar these arguments give the previously and newly
    ''' selected tabs as OldValue and NewValue.
    ''' </summary>
    Public Class SuperTabStripSelectedTabChangedEventArgs
        Inherits EventArgs
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>
    ''' A framed group with its Text as a caption along the top. The controls added to it are
    ''' placed, as the designer gives them, in the room below the caption.
    ''' </summary>
    Public Class GroupPanel
        Inherits Panel

        Private ReadOnly _body As Panel

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            _body = New Panel With {.Dock = DockStyle.Fill}
            Controls.Add(_body)
            SetCaptionRoom()
        End Sub

        Public Property Style As New ElementStyle
        ''' <summary>
        ''' StyleMouseDown and StyleMouseOver are never applied in this stub, whereas DotNetBar
        ''' switches to them while the mouse is pressed on or over the panel.
        ''' </summary>
        Public Property StyleMouseDown As New ElementStyle
        Public Property StyleMouseOver As New ElementStyle
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color

        Protected Overrides Function CreateControlsInstance() As ControlCollection
            Return New BodyControls(Me)
        End Function

        ''' <summary>Hands every control added to the group, but its body, on to the body.</summary>
        Private Class BodyControls
            Inherits ControlCollection

            Private ReadOnly _group As GroupPanel

            Public Sub New(ByVal group As GroupPanel)
                MyBase.New(group)
                _group = group
            End Sub

            Public Overrides Sub Add(ByVal value As Control)
                If _group._body Is Nothing OrElse value Is _group._body Then
                    MyBase.Add(value)
                Else
                    _group._body.Controls.Add(value)
                End If
            End Sub
        End Class

        Private Sub SetCaptionRoom()
            Padding = New Padding(1, Font.Height + 6, 1, 1)
        End Sub

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            SetCaptionRoom()
            MyBase.OnFontChanged(e)
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            Invalidate()
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim caption As New Rectangle(0, 0, Width, Padding.Top)
            Using b As New SolidBrush(Scheme.Tint(0.08)), p As New Pen(Scheme.PartColor(eColorSchemePart.PanelBorder))
                e.Graphics.FillRectangle(b, caption)
                e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
                e.Graphics.DrawLine(p, 0, caption.Bottom - 1, Width, caption.Bottom - 1)
            End Using
            Dim align As TextFormatFlags = If(Style.TextAlignment = eStyleTextAlignment.Center,
                                              TextFormatFlags.HorizontalCenter, TextFormatFlags.Left)
            caption.Inflate(-4, 0)
            TextRenderer.DrawText(e.Graphics, Text, Font, caption, Scheme.PartColor(eColorSchemePart.PanelText),
                                  align Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
            MyBase.OnPaint(e)
        End Sub
    End Class

End Namespace
