''' <summary>
''' The details of one startup entry: its name and type, file, description and registry value name.
''' </summary>
Public Class frmStartup
    Inherits Form

    ''' <summary>
    ''' Holds the boxes in caption order, so populate fills them by index 0 to 3.
    ''' </summary>
    Private ReadOnly fields As New List(Of TextBox)

    Public Sub New()
        Text = translate_string("Details")
        Size = New Size(460, 260)
        Dim table As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .Padding = New Padding(6)}
        For Each caption As String In {"Item", "File", "Description", "Registry Key"}
            ' Only Description is multiline and 90 pixels tall; the other boxes stay single-line
            ' at 22.
            Dim field As New TextBox With {.ReadOnly = True, .Dock = DockStyle.Fill, .Multiline = (caption = "Description"), .Height = If(caption = "Description", 90, 22)}
            ' Label then box fills the two-column table row by row, each caption beside its field.
            table.Controls.Add(New Label With {.Text = translate_string(caption), .AutoSize = True})
            table.Controls.Add(field)
            fields.Add(field)
        Next
        Controls.Add(table)
    End Sub

    Public Sub populate(ByVal name As String, ByVal path As String, ByVal desc As String, ByVal regkey As String)
        fields(0).Text = name
        fields(1).Text = path
        fields(2).Text = desc
        fields(3).Text = regkey
        Show()
        ' Activate after Show brings the window forward, so a repeat call shows the new values.
        Activate()
    End Sub
End Class
