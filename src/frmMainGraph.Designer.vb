<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMainGraph
    Inherits Form

    Private Sub InitializeComponent()
        Me.TreeView1 = New TreeView()
        Me.pnlMain = New Panel()
        Me.lblNoGraph = New Label()
        Me.pnlGlossary = New Panel()
        Me.lstGlossary = New ListBox()
        Me.TextBox2 = New TextBox()
        Me.lblDefinition = New Label()
        Me.pnlAssistant = New Panel()
        Me.lblAssistant = New Label()
        'TreeView1
        Me.TreeView1.Dock = DockStyle.Left
        Me.TreeView1.Nodes.Add(New TreeNode("Graphs"))
        Me.TreeView1.Width = 180
        'pnlMain
        Me.pnlMain.Controls.Add(Me.lblNoGraph)
        Me.pnlMain.Dock = DockStyle.Fill
        Me.lblNoGraph.Dock = DockStyle.Fill
        Me.lblNoGraph.Text = "No graph is open."
        Me.lblNoGraph.TextAlign = ContentAlignment.MiddleCenter
        'pnlGlossary
        Me.pnlGlossary.Controls.Add(Me.lstGlossary)
        Me.pnlGlossary.Controls.Add(Me.TextBox2)
        Me.pnlGlossary.Controls.Add(Me.lblDefinition)
        Me.pnlGlossary.Dock = DockStyle.Right
        Me.pnlGlossary.Width = 240
        Me.lstGlossary.Dock = DockStyle.Fill
        Me.lstGlossary.Sorted = True
        Me.TextBox2.Dock = DockStyle.Top
        Me.lblDefinition.Dock = DockStyle.Bottom
        Me.lblDefinition.Height = 100
        'pnlAssistant
        Me.pnlAssistant.Controls.Add(Me.lblAssistant)
        Me.pnlAssistant.Dock = DockStyle.Bottom
        Me.pnlAssistant.Height = 70
        Me.pnlAssistant.Visible = False
        Me.lblAssistant.Dock = DockStyle.Fill
        Me.lblAssistant.Text = "Assistant:" & vbCrLf & "Open graphs are listed on the left; the main panel shows while none is open." & vbCrLf & "Type a word above the glossary to find it, then click the term to read its definition."
        'frmMainGraph
        Me.ClientSize = New Size(760, 480)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlAssistant)
        Me.Controls.Add(Me.pnlGlossary)
        Me.Controls.Add(Me.TreeView1)
        Me.Text = "Graphing"
    End Sub

    Friend WithEvents TreeView1 As TreeView
    Friend WithEvents pnlMain As Panel
    Friend WithEvents lblNoGraph As Label
    Friend WithEvents pnlGlossary As Panel
    Friend WithEvents lstGlossary As ListBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents lblDefinition As Label
    Friend WithEvents pnlAssistant As Panel
    Friend WithEvents lblAssistant As Label
End Class
