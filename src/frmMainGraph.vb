Public Class frmMainGraph
    ' Each glossary term with its definition, read from Glossary.txt as "term<Tab>definition" lines.
    Private glossary As New Dictionary(Of String, String)

    Public Sub New()
        InitializeComponent()
        Dim file As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Glossary.txt")
        For Each line As String In IO.File.ReadAllLines(file)
            Dim parts() As String = line.Split(ControlChars.Tab)
            glossary(parts(0)) = parts(1)
            lstGlossary.Items.Add(parts(0))
        Next
    End Sub

    ''' <summary>
    ''' Shows the main panel exactly when no graph is open.
    ''' </summary>
    Public Sub CheckMainPanel()
        pnlMain.Visible = TreeView1.Nodes(0).Nodes.Count = 0
    End Sub

    ''' <summary>
    ''' Selects the first term that starts with TextBox2's text, ignoring case, or none.
    ''' </summary>
    Public Sub FindInList()
        lstGlossary.SelectedIndex = lstGlossary.FindString(TextBox2.Text)
    End Sub

    Public Sub ClickGlossary()
        If lstGlossary.SelectedIndex < 0 Then
            lblDefinition.Text = ""
        Else
            lblDefinition.Text = glossary(CStr(lstGlossary.SelectedItem))
        End If
    End Sub

    Public Sub ShowAssistant()
        pnlAssistant.Visible = True
    End Sub

    Public Sub ShowOptions(ByVal page As Integer)
        Using options As New frmOptions
            options.TabControl1.SelectedIndex = page
            options.ShowDialog(Me)
        End Using
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox2.TextChanged
        FindInList()
    End Sub

    Private Sub lstGlossary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lstGlossary.Click
        ClickGlossary()
    End Sub
End Class
