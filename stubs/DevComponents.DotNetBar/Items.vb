' Stand-in for DevComponents.DotNetBar (a commercial library no registry serves): the items that
' sit in a tab strip or a button's drop-down, each shown through a plain Windows Forms control.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    Public Class ItemCollection
        Inherits Collections.ObjectModel.Collection(Of BaseItem)

        Public Sub AddRange(ByVal items As BaseItem())
            For Each item As BaseItem In items
                Add(item)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' An item keeps its text, visibility and enabled state, and passes them to the control that
    ''' shows it once a strip has made that control.
    ''' </summary>
    Public Class BaseItem
        Inherits Component

        Private m_text As String = ""
        Private m_visible As Boolean = True
        Private m_enabled As Boolean = True
        Private m_view As Control

        Public Event Click As EventHandler
        Public Property Name As String
        Public Property GlobalItem As Boolean
        Public Property ItemAlignment As eItemAlignment
        Public ReadOnly Property SubItems As New ItemCollection

        Public Property Text As String
            Get
                Return m_text
            End Get
            Set(ByVal value As String)
                m_text = value
                UpdateView()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_visible
            End Get
            Set(ByVal value As Boolean)
                m_visible = value
                If m_view IsNot Nothing Then m_view.Visible = value
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_enabled
            End Get
            Set(ByVal value As Boolean)
                m_enabled = value
                If m_view IsNot Nothing Then m_view.Enabled = value
            End Set
        End Property

        Friend ReadOnly Property View As Control
            Get
                If m_view Is Nothing Then
                    m_view = CreateView()
                    m_view.Visible = m_visible
                    m_view.Enabled = m_enabled
                    m_view.Margin = New Padding(4)
                    AddHandler m_view.Click, Sub(sender, e) PerformClick()
                    UpdateView()
                End If
                Return m_view
            End Get
        End Property

        Protected Overridable Function CreateView() As Control
            Return New Label With {.AutoSize = True}
        End Function

        Protected Overridable Function ViewText() As String
            Return m_text
        End Function

        Protected Sub UpdateView()
            If m_view IsNot Nothing Then m_view.Text = ViewText()
        End Sub

        Public Overridable Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ButtonItem
        Inherits BaseItem

        Public Property ButtonStyle As eButtonStyle
        Public Property Checked As Boolean
        Public Property ColorTable As eButtonColor
        Public Property FontBold As Boolean
        Public Property ForeColor As Color = Color.Black
        Public Property Image As Image
        Public Property ImageFixedSize As Size
        Public Property Shape As RoundRectangleShapeDescriptor
        Public Property Symbol As String
        Public Property SymbolColor As Color

        Protected Overrides Function CreateView() As Control
            ' The button always gets this orange back colour and ignores ColorTable, Image and
            ' Symbol, which DotNetBar's ButtonItem uses when it draws.
            Return New Button With {.AutoSize = True, .BackColor = Color.FromArgb(217, 83, 31), .ForeColor = ForeColor, .FlatStyle = FlatStyle.Flat}
        End Function
    End Class

    Public Class LabelItem
        Inherits BaseItem

        Public Property Font As Font
        Public Property ForeColor As Color = Color.Black
        Public Property Image As Image
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property SingleLineColor As Color
        Public Property TextAlignment As StringAlignment

        Protected Overrides Function CreateView() As Control
            ' Font, ForeColor and padding are copied only when the view is first made, so later
            ' changes are not shown, unlike DotNetBar, where the label repaints with them.
            Return New Label With {.AutoSize = True, .ForeColor = ForeColor, .Font = Font, .Padding = New Padding(PaddingLeft, 6, PaddingRight, 0)}
        End Function
    End Class

    ''' <summary>
    ''' An on/off switch shown as a toggle button that reads OnText or OffText.
    ''' </summary>
    Public Class SwitchButtonItem
        Inherits BaseItem

        Private m_value As Boolean
        Public Event ValueChanged As EventHandler
        Public Property BorderColor As Color
        Public Property ButtonHeight As Integer
        Public Property ButtonWidth As Integer
        Public Property OffBackColor As Color
        Public Property OffText As String = "OFF"
        Public Property OffTextColor As Color
        Public Property OnBackColor As Color
        Public Property OnText As String = "ON"
        Public Property OnTextColor As Color
        Public Property SwitchFont As Font
        Public Property SwitchWidth As Integer

        Public Property Value As Boolean
            Get
                Return m_value
            End Get
            Set(ByVal value As Boolean)
                If value = m_value Then Exit Property
                m_value = value
                UpdateView()
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Function CreateView() As Control
            ' A plain toggle button stands for the switch; the on and off colours, sizes and
            ' SwitchFont are never applied, whereas DotNetBar draws a sliding switch with them.
            Return New Button With {.AutoSize = True, .FlatStyle = FlatStyle.Flat}
        End Function

        Protected Overrides Function ViewText() As String
            Return If(m_value, OnText, OffText)
        End Function

        Public Overrides Sub PerformClick()
            Value = Not Value
            MyBase.PerformClick()
        End Sub
    End Class

    ''' <summary>
    ''' With no CreateView override the gallery shows as a bare label and its SubItems are never
    ''' laid out, unlike DotNetBar, where the container arranges them.
    ''' </summary>
    Public Class GalleryContainer
        Inherits BaseItem

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property EnableGalleryPopup As Boolean
        Public Property LayoutOrientation As eOrientation
        Public Property MinimumSize As Size
    End Class

    Public Class RoundRectangleShapeDescriptor
    End Class

    Public Class ElementStyle
        Public Property [Class] As String
        Public Property CornerType As eCornerType
        Public Property BackColor As Color
        Public Property BackgroundImage As Image
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTop As eStyleBorderType
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextColor As Color
    End Class

End Namespace
