' Stand-in for the DevComponents DotNetBar controls, written from ezFiler's callers (src/).
' Items: the light, window-less parts that a Bar, a SuperTabControl or a ButtonX holds and draws.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevComponents.DotNetBar

    ''' <summary>A control that draws items and must hear when one of them changes.</summary>
    Friend Interface IItemHost
        Sub ItemChanged(ByVal item As BaseItem)
    End Interface

    ''' <summary>Something that carries a parameter for the command it triggers.</summary>
    Public Interface ICommandSource
        Property CommandParameter As Object
    End Interface

    ''' <summary>The base of every item: a name, a text and a visibility its host shows.</summary>
    Public Class BaseItem
        Inherits Component

        Private _text As String = ""
        Private _visible As Boolean = True

        Public Sub New()
            SubItems = New ItemCollection(Nothing)
        End Sub

        Public Sub New(ByVal name As String, ByVal text As String)
            Me.New()
            Me.Name = name
            Me.Text = text
        End Sub

        Public Property Name As String = ""
        Public Property GlobalItem As Boolean
        Public ReadOnly Property SubItems As ItemCollection

        ''' <summary>The control that draws this item, set when the item joins its collection.</summary>
        Friend Property Host As IItemHost

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        ''' <summary>Tells the host to show the item's new state.</summary>
        Protected Sub Changed()
            If Host IsNot Nothing Then Host.ItemChanged(Me)
        End Sub
    End Class

    ''' <summary>Items in order; each one added is given the collection's host.</summary>
    Public Class ItemCollection
        Inherits Collection(Of BaseItem)

        Private ReadOnly _host As IItemHost

        Friend Sub New(ByVal host As IItemHost)
            _host = host
        End Sub

        Public Sub AddRange(ByVal items As BaseItem())
            For Each item As BaseItem In items
                Add(item)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As BaseItem)
            MyBase.InsertItem(index, item)
            item.Host = _host
            If _host IsNot Nothing Then _host.ItemChanged(item)
        End Sub
    End Class

    ''' <summary>A button item; ezFiler uses it only to carry a theme to its command.</summary>
    Public Class ButtonItem
        Inherits BaseItem
        Implements ICommandSource

        Public Sub New(ByVal name As String, ByVal text As String)
            MyBase.New(name, text)
        End Sub

        Public Property CommandParameter As Object Implements ICommandSource.CommandParameter
    End Class

    ''' <summary>A check box item, as the scan format choices of cmdScan.</summary>
    Public Class CheckBoxItem
        Inherits BaseItem

        Public Property CheckBoxStyle As eCheckBoxStyle
        Public Property CheckState As CheckState

        Public Property Checked As Boolean
            Get
                Return CheckState <> CheckState.Unchecked
            End Get
            Set(ByVal value As Boolean)
                CheckState = If(value, CheckState.Checked, CheckState.Unchecked)
            End Set
        End Property
    End Class

    ''' <summary>A text on a Bar; Stretch makes it take the room the other items leave.</summary>
    Public Class LabelItem
        Inherits BaseItem

        Public Property Font As Font
        Public Property Stretch As Boolean
        Public Property Width As Integer = 100
    End Class

    ''' <summary>
    ''' A progress bar on a Bar. Value is kept as given and drawn clamped to Minimum..Maximum.
    ''' </summary>
    Public Class ProgressBarItem
        Inherits BaseItem

        Private _value As Integer

        Public Property Minimum As Integer
        Public Property Maximum As Integer = 100
        Public Property Width As Integer = 100
        Public Property BackStyle As New ElementStyle
        Public Property ChunkGradientAngle As Single
        Public Property MenuVisibility As eMenuVisibility
        Public Property RecentlyUsed As Boolean

        ''' <summary>Setting it redraws the bar at once; Minimum and Maximum show with the next Value.</summary>
        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(ByVal value As Integer)
                _value = value
                Changed()
            End Set
        End Property

        ''' <summary>How far along the bar is, from 0 to 1.</summary>
        Friend ReadOnly Property Fraction As Double
            Get
                If Maximum <= Minimum Then Return If(_value > Minimum, 1, 0)
                Return Math.Max(0, Math.Min(1, (_value - Minimum) / CDbl(Maximum - Minimum)))
            End Get
        End Property
    End Class

    ''' <summary>A tab of a SuperTabControl; selecting it shows its AttachedControl.</summary>
    Public Class SuperTabItem
        Inherits BaseItem

        Public Property AttachedControl As Control
        Public Property Image As Image
        Public Property ImageAlignment As ImageAlignment
        Public Property TextAlignment As eItemAlignment
    End Class

    ''' <summary>SuperTabControl.ControlBox: its menu and close boxes, held only.</summary>
    Public Class SuperTabControlBox
        Inherits BaseItem

        Public ReadOnly Property MenuBox As New BaseItem
        Public ReadOnly Property CloseBox As New BaseItem
    End Class

End Namespace

Namespace DevComponents.Editors

    ''' <summary>An entry of a ComboBoxEx; it shows, and converts to, its Text.</summary>
    Public Class ComboItem
        Public Property Text As String = ""

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

End Namespace
