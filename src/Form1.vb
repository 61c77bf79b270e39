''' <summary>
''' Shows the application's settings in a property grid that fills the window for editing.
''' </summary>
Public Class Form1
    Inherits Form

    Public Sub New()
        Controls.Add(New PropertyGrid With {.Dock = DockStyle.Fill, .SelectedObject = My.Settings})
    End Sub
End Class
