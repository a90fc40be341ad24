''' <summary>
''' The Admin window, opened by ToolStripButton28 on Form1.
''' </summary>
Public Class Form2
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Text = "Admin"
    End Sub

End Class
