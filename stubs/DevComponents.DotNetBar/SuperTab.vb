' Stand-in for DevComponents.DotNetBar (a commercial library no registry serves): a tab control
' whose strip of items sits above (or left of) the panels, showing the panel attached to the
' selected tab.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>
    ''' These event arguments carry nothing in this stub, whereas DotNetBar's give the tab selected
    ''' before and after the change (OldValue and NewValue).
    ''' </summary>
    Public Class SuperTabStripSelectedTabChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class SuperTabControlBox
        Inherits BaseItem

        Public ReadOnly Property CloseBox As New BaseItem
        Public ReadOnly Property MenuBox As New BaseItem
    End Class

    Public Class SuperTabControlPanel
        Inherits Panel

        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property TabItem As SuperTabItem
    End Class

    ''' <summary>
    ''' A tab shown as a toggle button; a click selects it in the control that holds it.
    ''' </summary>
    Public Class SuperTabItem
        Inherits BaseItem

        Friend Owner As SuperTabControl
        Public Property AttachedControl As Control
        ''' <summary>
        ''' TabColor, TabFont, SelectedTabFont and TextAlignment are only stored here and never
        ''' applied to the button, unlike DotNetBar, which draws the tab with them.
        ''' </summary>
        Public Property TabColor As Rendering.SuperTabItemColorTable
        Public Property TabFont As Font
        Public Property SelectedTabFont As Font
        Public Property TextAlignment As eItemAlignment

        Public ReadOnly Property IsSelected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.SelectedTab Is Me
            End Get
        End Property

        Protected Overrides Function CreateView() As Control
            Return New CheckBox With {.Appearance = Appearance.Button, .AutoCheck = False, .AutoSize = True, .FlatStyle = FlatStyle.Flat, .ForeColor = Color.White}
        End Function

        Public Overrides Sub PerformClick()
            If Owner IsNot Nothing Then Owner.SelectedTab = Me
            MyBase.PerformClick()
        End Sub
    End Class

    Public Class SuperTabControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly strip As New FlowLayoutPanel With {.AutoSize = True, .Dock = DockStyle.Top, .WrapContents = False, .BackColor = Color.FromArgb(64, 64, 64)}
        Private m_selected As SuperTabItem
        Private pending_index As Integer = -1
        Private initializing As Boolean

        Public Event SelectedTabChanged As EventHandler(Of SuperTabStripSelectedTabChangedEventArgs)
        Public ReadOnly Property Tabs As New ItemCollection
        Public ReadOnly Property ControlBox As New SuperTabControlBox
        ''' <summary>
        ''' FixedTabSize and the properties down to TabStyle are only stored in this stub and
        ''' nothing reads them, whereas DotNetBar sizes, lays out and paints its tabs with them.
        ''' </summary>
        Public Property FixedTabSize As Size
        Public Property ReorderTabsEnabled As Boolean
        Public Property ShowFocusRectangle As Boolean
        Public Property TabFont As Font
        Public Property SelectedTabFont As Font
        Public Property TabHorizontalSpacing As Integer
        Public Property TabVerticalSpacing As Integer
        Public Property TabLayoutType As eSuperTabLayoutType
        Public Property TabStyle As eSuperTabStyle

        Public Sub New()
            Controls.Add(strip)
        End Sub

        Public Property TabAlignment As eTabStripAlignment
            Get
                Return If(strip.Dock = DockStyle.Left, eTabStripAlignment.Left, eTabStripAlignment.Top)
            End Get
            Set(ByVal value As eTabStripAlignment)
                strip.Dock = If(value = eTabStripAlignment.Left, DockStyle.Left, DockStyle.Top)
                strip.FlowDirection = If(value = eTabStripAlignment.Left, FlowDirection.TopDown, FlowDirection.LeftToRight)
            End Set
        End Property

        ''' <summary>
        ''' The strip stays last in Controls, so it is docked before the panels fill the rest.
        ''' </summary>
        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot strip Then strip.SendToBack()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub

        ''' <summary>
        ''' Builds the strip from Tabs and shows the tab that SelectedTabIndex named, or the first
        ''' tab, without raising SelectedTabChanged.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each item As BaseItem In Tabs
                If TypeOf item Is SuperTabItem Then DirectCast(item, SuperTabItem).Owner = Me
                strip.Controls.Add(item.View)
            Next
            If pending_index >= 0 AndAlso pending_index < Tabs.Count Then m_selected = TryCast(Tabs(pending_index), SuperTabItem)
            If m_selected Is Nothing Then m_selected = Tabs.OfType(Of SuperTabItem)().FirstOrDefault()
            ShowSelected()
            initializing = False
        End Sub

        Public Property SelectedTab As SuperTabItem
            Get
                Return m_selected
            End Get
            Set(ByVal value As SuperTabItem)
                If value Is m_selected Then Exit Property
                m_selected = value
                ShowSelected()
                If Not initializing Then RaiseEvent SelectedTabChanged(Me, New SuperTabStripSelectedTabChangedEventArgs())
            End Set
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                Return Tabs.IndexOf(m_selected)
            End Get
            Set(ByVal value As Integer)
                If initializing Then pending_index = value Else SelectedTab = TryCast(Tabs(value), SuperTabItem)
            End Set
        End Property

        Private Sub ShowSelected()
            For Each item As SuperTabItem In Tabs.OfType(Of SuperTabItem)()
                DirectCast(item.View, CheckBox).Checked = item Is m_selected
                item.View.BackColor = If(item Is m_selected, Color.FromArgb(217, 83, 31), strip.BackColor)
                If item.AttachedControl IsNot Nothing Then item.AttachedControl.Visible = item Is m_selected
            Next
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Rendering
    Public Class SuperTabItemColorTable
        Public Property [Default] As SuperTabColorStates
    End Class

    Public Class SuperTabColorStates
        Public Property MouseOver As SuperTabItemStateColorTable
        Public Property Selected As SuperTabItemStateColorTable
    End Class

    Public Class SuperTabItemStateColorTable
        Public Property Background As SuperTabLinearGradientColorTable
    End Class

    Public Class SuperTabLinearGradientColorTable
        Public Property Colors As Color()
    End Class
End Namespace
