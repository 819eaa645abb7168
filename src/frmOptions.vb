''' <summary>
''' The options dialog: one titled tab page for each part of the program. No code reads a
''' setting yet, so the pages hold none.
''' </summary>
Public Class frmOptions
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabControl1 As New TabControl With {.Dock = DockStyle.Fill}
    Friend WithEvents btnClose As New Button With {.Text = "Close", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}

    Public Sub New()
        For Each title As String In {"General", "Solving", "Graph"}
            TabControl1.TabPages.Add(title)
        Next
        Controls.Add(TabControl1)
        Controls.Add(btnClose)
        AcceptButton = btnClose
        Text = "Options"
        ClientSize = New Size(360, 240)
    End Sub
End Class
