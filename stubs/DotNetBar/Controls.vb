' Stand-in for the DevComponents DotNetBar controls, written from ezFiler's callers (src/).
' The simple controls: each is the Windows Forms control it is nearest to, with the few
' additions ezFiler relies on (watermarks, buttons inside text boxes, radio check boxes...).
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports System.Linq
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Namespace DevComponents.DotNetBar

    ''' <summary>A button whose image may change on hover and be drawn at a fixed size.</summary>
    Public Class ButtonX
        Inherits Button

        Private _image As Image
        Private _hoverImage As Image
        Private _imageFixedSize As Size
        Private _hovered As Boolean

        Public Sub New()
            TextImageRelation = TextImageRelation.ImageBeforeText
            SubItems = New ItemCollection(Nothing)
        End Sub

        Public Property ColorTable As eButtonColor
        Public Property Shape As RoundRectangleShapeDescriptor
        Public Property Style As eDotNetBarStyle
        Public Property Tooltip As String = ""
        Public Property SubItemsExpandWidth As Integer
        Public ReadOnly Property SubItems As ItemCollection

        Public Shadows Property Image As Image
            Get
                Return _image
            End Get
            Set(ByVal value As Image)
                _image = value
                ShowImage()
            End Set
        End Property

        Public Property HoverImage As Image
            Get
                Return _hoverImage
            End Get
            Set(ByVal value As Image)
                _hoverImage = value
                ShowImage()
            End Set
        End Property

        ''' <summary>The size images are drawn at; Size.Empty draws them as they are.</summary>
        Public Property ImageFixedSize As Size
            Get
                Return _imageFixedSize
            End Get
            Set(ByVal value As Size)
                _imageFixedSize = value
                ShowImage()
            End Set
        End Property

        Private Sub ShowImage()
            Dim img As Image = If(_hovered AndAlso _hoverImage IsNot Nothing, _hoverImage, _image)
            If img IsNot Nothing AndAlso Not _imageFixedSize.IsEmpty AndAlso img.Size <> _imageFixedSize Then
                img = New Bitmap(img, _imageFixedSize)
            End If
            MyBase.Image = img
        End Sub

        Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
            _hovered = True
            If _hoverImage IsNot Nothing Then ShowImage()
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            _hovered = False
            If _hoverImage IsNot Nothing Then ShowImage()
            MyBase.OnMouseLeave(e)
        End Sub
    End Class

    ''' <summary>A label drawn with its own horizontal alignment, wrapping only when WordWrap.</summary>
    Public Class LabelX
        Inherits Label

        Public Property BackgroundStyle As New ElementStyle
        Public Property TextAlignment As StringAlignment
        Public Property WordWrap As Boolean

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Using sf As New StringFormat With {.Alignment = TextAlignment, .LineAlignment = StringAlignment.Center,
                                               .Trimming = StringTrimming.EllipsisCharacter,
                                               .HotkeyPrefix = If(UseMnemonic, HotkeyPrefix.Show, HotkeyPrefix.None)}
                If Not WordWrap Then sf.FormatFlags = StringFormatFlags.NoWrap
                Using br As New SolidBrush(If(Enabled, ForeColor, SystemColors.GrayText))
                    e.Graphics.DrawString(Text, Font, br, ClientRectangle, sf)
                End Using
            End Using
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>
    ''' A label for a marked-up title such as "&lt;b&gt;&lt;font size="+6"&gt;ez...": the tags are
    ''' left out, &lt;b&gt; makes it bold and size="+n" larger; a faint mirror image is drawn below.
    ''' </summary>
    Public Class ReflectionLabel
        Inherits Label

        Public Property BackgroundStyle As New ElementStyle

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim plain As String = Regex.Replace(Text, "<[^>]*>", "")
            Dim grow As Match = Regex.Match(Text, "size=""\+(\d+)""")
            Dim size As Single = Font.Size + If(grow.Success, CSng(grow.Groups(1).Value), 0)
            Dim style As FontStyle = If(Text.Contains("<b>"), FontStyle.Bold, FontStyle.Regular)
            ' Too long a title is drawn smaller, to fit the width.
            Using wide As New Font(Font.FontFamily, size, style)
                size *= Math.Min(1, Width / Math.Max(1, e.Graphics.MeasureString(plain, wide).Width))
            End Using
            Using f As New Font(Font.FontFamily, size, style), br As New SolidBrush(ForeColor),
                  faint As New SolidBrush(Color.FromArgb(60, ForeColor))
                Dim h As Single = e.Graphics.MeasureString(plain, f).Height
                Dim top As Single = Math.Max(0, (Height - h * 1.6F) / 2)
                e.Graphics.DrawString(plain, f, br, 0, top)
                e.Graphics.TranslateTransform(0, top + 2 * h - h * 0.15F)
                e.Graphics.ScaleTransform(1, -1)
                e.Graphics.DrawString(plain, f, faint, 0, 0)
                e.Graphics.ResetTransform()
            End Using
        End Sub
    End Class

    ''' <summary>A picture drawn centred with a faint mirror image below it.</summary>
    Public Class ReflectionImage
        Inherits PictureBox

        Public Property BackgroundStyle As New ElementStyle

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim img As Image = Image
            If img Is Nothing Then Return
            ' The picture and half its height of reflection fit the box, keeping its shape.
            Dim scale As Double = Math.Min(1, Math.Min(Width / img.Width, Height / (img.Height * 1.5)))
            Dim w As Integer = CInt(img.Width * scale), h As Integer = CInt(img.Height * scale)
            Dim x As Integer = (Width - w) \ 2, y As Integer = (Height - h * 3 \ 2) \ 2
            e.Graphics.DrawImage(img, x, y, w, h)
            Using ia As New ImageAttributes
                ia.SetColorMatrix(New ColorMatrix With {.Matrix33 = 0.2F})
                e.Graphics.SetClip(New Rectangle(x, y + h, w, h \ 2))
                e.Graphics.DrawImage(img, {New Point(x, y + 2 * h), New Point(x + w, y + 2 * h), New Point(x, y + h)},
                                     New Rectangle(0, 0, img.Width, img.Height), GraphicsUnit.Pixel, ia)
                e.Graphics.ResetClip()
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' A text box that shows WatermarkText while it is empty, and up to two small buttons
    ''' inside its right edge, ButtonCustom and ButtonCustom2, shown when made Visible.
    ''' </summary>
    Public Class TextBoxX
        Inherits TextBox

        Private Const WM_PAINT As Integer = &HF

        Public Event ButtonCustomClick As EventHandler
        Public Event ButtonCustom2Click As EventHandler

        Public Sub New()
            ' Docked right in reverse order, so ButtonCustom sits left of ButtonCustom2.
            ButtonCustom2 = AddButton(AddressOf CustomButton2Clicked)
            ButtonCustom = AddButton(AddressOf CustomButtonClicked)
        End Sub

        Public ReadOnly Property ButtonCustom As Button
        Public ReadOnly Property ButtonCustom2 As Button
        Public Property Border As New ElementStyle
        Public Property DisabledBackColor As Color
        Public Property WatermarkBehavior As eWatermarkBehavior
        Public Property WatermarkText As String = ""

        ''' <summary>When set, Enter is swallowed after the KeyPress handlers ran, so it does not beep.</summary>
        Public Property PreventEnterBeep As Boolean

        Private Function AddButton(ByVal handler As EventHandler) As Button
            Dim b As New Button With {.Visible = False, .Dock = DockStyle.Right, .FlatStyle = FlatStyle.Flat,
                                      .TabStop = False, .Cursor = Cursors.Default, .BackColor = SystemColors.Control}
            b.FlatAppearance.BorderSize = 0
            AddHandler b.Click, handler
            Controls.Add(b)
            Return b
        End Function

        Private Sub CustomButtonClicked(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent ButtonCustomClick(Me, e)
        End Sub

        Private Sub CustomButton2Clicked(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent ButtonCustom2Click(Me, e)
        End Sub

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            For Each b As Button In Controls.OfType(Of Button)()
                b.Width = ClientSize.Height
            Next
            MyBase.OnLayout(e)
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If PreventEnterBeep AndAlso e.KeyChar = ControlChars.Cr Then e.Handled = True
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            Invalidate()
            MyBase.OnTextChanged(e)
        End Sub

        ''' <summary>The box paints itself natively; the watermark is drawn over it afterwards.</summary>
        Protected Overrides Sub WndProc(ByRef m As Message)
            MyBase.WndProc(m)
            If m.Msg = WM_PAINT AndAlso TextLength = 0 AndAlso Not String.IsNullOrEmpty(WatermarkText) Then
                Dim r As Rectangle = ClientRectangle
                For Each b As Button In Controls.OfType(Of Button)().Where(Function(x) x.Visible)
                    r.Width -= b.Width
                Next
                Using g As Graphics = CreateGraphics()
                    TextRenderer.DrawText(g, WatermarkText, Font, r, SystemColors.GrayText,
                                          TextFormatFlags.SingleLine Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                End Using
            End If
        End Sub
    End Class

    ''' <summary>
    ''' A combo box that also lists ComboItem entries; when owner-drawn, as the designer sets
    ''' it, each entry is drawn as its display text.
    ''' </summary>
    Public Class ComboBoxEx
        Inherits ComboBox

        Public Property Style As eDotNetBarStyle

        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, e.ForeColor,
                                      TextFormatFlags.SingleLine Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    ''' <summary>
    ''' A check box; with CheckBoxStyle RadioButton it acts as a radio button among the
    ''' CheckBoxX siblings of that style: a click only checks it, and checking it unchecks them.
    ''' </summary>
    Public Class CheckBoxX
        Inherits CheckBox

        Private _checkBoxStyle As eCheckBoxStyle

        Public Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        Public Property CheckValue As Object

        Public Property CheckBoxStyle As eCheckBoxStyle
            Get
                Return _checkBoxStyle
            End Get
            Set(ByVal value As eCheckBoxStyle)
                _checkBoxStyle = value
                AutoCheck = (value = eCheckBoxStyle.CheckBox)
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            If _checkBoxStyle = eCheckBoxStyle.RadioButton Then Checked = True
            MyBase.OnClick(e)
        End Sub

        ''' <summary>In RadioButton style a round mark is drawn over the square one.</summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _checkBoxStyle <> eCheckBoxStyle.RadioButton Then Return
            Using b As New SolidBrush(BackColor)
                e.Graphics.FillRectangle(b, 0, 0, 16, Height)
            End Using
            ControlPaint.DrawRadioButton(e.Graphics, 1, (Height - 13) \ 2, 13, 13,
                                         If(Checked, ButtonState.Checked, ButtonState.Normal))
        End Sub

        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            If _checkBoxStyle = eCheckBoxStyle.RadioButton AndAlso Checked AndAlso Parent IsNot Nothing Then
                For Each other As CheckBoxX In Parent.Controls.OfType(Of CheckBoxX)()
                    If other IsNot Me AndAlso other.CheckBoxStyle = eCheckBoxStyle.RadioButton Then other.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub
    End Class

    Public Class RichTextBoxEx
        Inherits RichTextBox

        Public Property BackgroundStyle As New ElementStyle
    End Class

    Public Class DataGridViewX
        Inherits DataGridView

        Public Property UseCustomBackgroundColor As Boolean
    End Class

End Namespace
