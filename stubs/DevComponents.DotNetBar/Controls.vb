' Stand-in for DevComponents.DotNetBar (a commercial library no registry serves): its button,
' check box and progress bar over the Windows Forms ones, and the window bases and style managers.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>
    ''' A button; with sub items its right edge shows a drop-down arrow that opens them as a menu.
    ''' </summary>
    Public Class ButtonX
        Inherits Button

        ''' <summary>
        ''' ColorTable and Style are only stored here; OnPaint below ignores them, while DotNetBar's
        ''' ButtonX renders its face from the chosen style and colour table.
        ''' </summary>
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
        Public Property FocusCuesEnabled As Boolean
        Public Property ImageTextSpacing As Integer
        Public Property Tooltip As String = ""
        Public ReadOnly Property SubItems As New ItemCollection
        Private dropped_down As Boolean

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            If SubItems.Count > 0 AndAlso e.X > Width - 24 Then
                dropped_down = True
                Dim menu As New ContextMenuStrip
                For Each item As BaseItem In SubItems
                    Dim entry As New ToolStripMenuItem(item.Text, Nothing, Sub(sender, args) item.PerformClick())
                    entry.Checked = TypeOf item Is ButtonItem AndAlso DirectCast(item, ButtonItem).Checked
                    menu.Items.Add(entry)
                Next
                menu.Show(Me, 0, Height)
                Exit Sub
            End If
            MyBase.OnMouseDown(e)
        End Sub

        ''' <summary>
        ''' A press on the arrow opens the menu and is not a click of the button.
        ''' </summary>
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            If dropped_down Then
                dropped_down = False
                Exit Sub
            End If
            MyBase.OnClick(e)
        End Sub

        ''' <summary>
        ''' Drawn flat like the library's buttons, with the text centred and never clipped away.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.Clear(BackColor)
            ControlPaint.DrawBorder(e.Graphics, ClientRectangle, Color.DimGray, ButtonBorderStyle.Solid)
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            If SubItems.Count > 0 Then TextRenderer.DrawText(e.Graphics, "▼", Font, New Point(Width - 22, (Height - Font.Height) \ 2), ForeColor)
        End Sub
    End Class

    Public Class StyleManager
        Inherits Component

        Public Property ManagerStyle As eStyle
        Public Property ManagerColorTint As Color
        Public Property MetroColorParameters As Metro.ColorTables.MetroColorGeneratorParameters

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Does nothing in this stub; in DotNetBar this call restyles the application's open forms
        ''' and controls to the given style and tint.
        ''' </summary>
        Public Shared Sub ChangeStyle(ByVal style As eStyle, ByVal tint As Color)
        End Sub
    End Class

    Public Class StyleManagerAmbient
        Inherits Component

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub SetEnableAmbientSettings(ByVal control As Control, ByVal settings As eAmbientSettings)
        End Sub
    End Class

    Public Class MessageBoxEx
        ''' <summary>
        ''' Shows the plain Windows Forms message box, while DotNetBar's MessageBoxEx draws its own
        ''' box in the current style.
        ''' </summary>
        Public Shared Function Show(ByVal text As String) As DialogResult
            Return MessageBox.Show(text)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String) As DialogResult
            Return MessageBox.Show(text, caption)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

    Public Class Office2007Form
        Inherits Form

        Public Property EnableGlass As Boolean
        Public Property FlattenMDIBorder As Boolean
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class CheckBoxX
        Inherits CheckBox

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property CheckValue As Object
        Public Property Style As eDotNetBarStyle
        Public Property FocusCuesEnabled As Boolean

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(ByVal value As Color)
                ForeColor = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A progress bar whose ProgressType switches between blocks and a marquee.
    ''' </summary>
    Public Class ProgressBarX
        Inherits ProgressBar

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        ''' <summary>
        ''' The chunk colours and gradient angle are only stored; the base ProgressBar does not draw
        ''' with them, unlike DotNetBar's ProgressBarX.
        ''' </summary>
        Public Property ChunkColor As Color
        Public Property ChunkColor2 As Color
        Public Property ChunkGradientAngle As Integer
        Public Shadows Property Style As eDotNetBarStyle
        Public Property TextVisible As Boolean
        Public Property FocusCuesEnabled As Boolean

        Public Property ProgressType As eProgressItemType
            Get
                Return If(MyBase.Style = ProgressBarStyle.Marquee, eProgressItemType.Marquee, eProgressItemType.Standard)
            End Get
            Set(ByVal value As eProgressItemType)
                MyBase.Style = If(value = eProgressItemType.Marquee, ProgressBarStyle.Marquee, ProgressBarStyle.Blocks)
            End Set
        End Property
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Metro

    Public Class MetroForm
        Inherits Form

        Public Property CaptionFont As Font
        Public Property RenderFormIcon As Boolean
        Public Property TopLeftCornerSize As Integer
        Public Property TopRightCornerSize As Integer
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Metro.ColorTables

    Public Class MetroColorGeneratorParameters
        Public Sub New(ByVal canvasColor As Color, ByVal baseColor As Color)
        End Sub
    End Class

End Namespace
