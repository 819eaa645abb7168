Module Program
    ''' <summary>
    ''' The main window; GraphSpecific reaches it through this.
    ''' </summary>
    Public MainForm As Form

    Public Sub Main()
        Application.EnableVisualStyles()
        MainForm = New frmMainGraph()
        Application.Run(MainForm)
    End Sub
End Module
