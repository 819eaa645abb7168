' Routes graph UI actions to the main form, which every method casts to frmMainGraph, so MainForm
' must hold that type before any call. A link click copies the clicked link's tag into TextBox2,
' then calls FindInList and ClickGlossary in that order. The tree helpers scan only the direct
' children of the first root node, matching by Tag, to remove or rename one node. The activation
' hooks and the nested print classes keep fields but have empty methods, so calling them changes
' nothing.
Imports System.Drawing.Printing
Module GraphSpecific
    Public Sub newLink_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' sender is late-bound, so any control with a Tag works here; CStr turns a Nothing tag
        ' into an empty string.
        CType(MainForm, frmMainGraph).TextBox2.Text = CStr(sender.tag)
        CType(MainForm, frmMainGraph).FindInList()
        CType(MainForm, frmMainGraph).ClickGlossary()
    End Sub

    Public Sub WizClick()
        CType(MainForm, frmMainGraph).ShowAssistant()
    End Sub

    Public Sub CloseGraph(ByVal GetTag As String)
        Dim myNode As TreeNode

        Dim x As Integer

        ' The upper bound is fixed when the loop starts, so Exit For is required after Remove: the
        ' remaining nodes shift down one place, and going on could index past the end.
        For x = 0 To CType(MainForm, frmMainGraph).TreeView1.Nodes(0).GetNodeCount(False) - 1
            myNode = CType(MainForm, frmMainGraph).TreeView1.Nodes(0).Nodes(x)

            If myNode.Tag = GetTag Then
                CType(MainForm, frmMainGraph).TreeView1.Nodes(0).Nodes.Remove(myNode)
                Exit For
            End If
        Next

        ' Runs whether or not a node matched.
        CType(MainForm, frmMainGraph).CheckMainPanel()
    End Sub

    Public Sub RenameNode(ByVal GetName As String, ByVal GetTag As String)
        Dim myNode As TreeNode
        Dim x As Integer

        For x = 0 To CType(MainForm, frmMainGraph).TreeView1.Nodes(0).GetNodeCount(False) - 1
            myNode = CType(MainForm, frmMainGraph).TreeView1.Nodes(0).Nodes(x)

            ' Only the first node with a matching Tag is renamed; if none matches, the tree stays
            ' as it was.
            If myNode.Tag = GetTag Then
                CType(MainForm, frmMainGraph).TreeView1.Nodes(0).Nodes(x).Text = GetName
                Exit For
            End If
        Next
    End Sub

    Public Sub LoadGraphOptions()
        CType(MainForm, frmMainGraph).ShowOptions(2)
    End Sub
    Public Sub GraphActivate()
    End Sub
    Public Sub GraphDeactivate()
    End Sub
    Public Sub DoLoadExplainTutorial(ByVal GetTutorial As String)
    End Sub

    ''' <summary>
    ''' Defaults: empty header, footer on, header printed on the first page only, explanations off.
    ''' </summary>
    Public Class frmPaper
        Public PrintHeader As String = ""
        Public PrintExplanations As Boolean = False
        Public PrintFooter As Boolean = True
        Public PrintHeaderFirstPageOnly As Boolean = True

        Sub DoPrint()

        End Sub
        Sub PrintPreview()

        End Sub
        Sub PageSetup()

        End Sub
        Sub QIAutoHide(ByVal b As Boolean)

        End Sub
        Sub QIClick(ByVal getStr As String, ByVal getSpace As Integer, ByVal getDescription As String)

        End Sub
    End Class

    Public Class frmMathWord
        Public PrintHeader As String = ""
        Public PrintFooter As Boolean = True
        Public PrintHeaderFirstPageOnly As Boolean = True

        Sub DoPrint()

        End Sub
        Sub PrintPreview()

        End Sub
        Sub PageSetup()

        End Sub
        Sub QIAutoHide(ByVal b As Boolean)

        End Sub
        Sub QIClick(ByVal getStr As String, ByVal getSpace As Integer, ByVal getDescription As String)

        End Sub
    End Class

    Public Class frmDB
        Public PrintHeader As String = ""
        Public PrintFooter As Boolean = True
        Public PrintHeaderFirstPageOnly As Boolean = True
        Public PrintLegend As Boolean = True

        Sub DoPrint()

        End Sub
        Sub PrintPreview()

        End Sub
        Sub PageSetup()

        End Sub
    End Class

    Public Class frmTest
        Public PrintHeader As String = ""
        Public PrintFooter As Boolean = True
        Public PrintHeaderFirstPageOnly As Boolean = True
        Public PrintAnswerSheet As Boolean = True

        Sub DoPrint()

        End Sub
        Sub PrintPreview()

        End Sub
        Sub PageSetup()

        End Sub
    End Class

    ''' <summary>
    ''' Same defaults as the other print classes, with PrintDiffNum on.
    ''' </summary>
    Public Class frmPracticeTest
        Public PrintHeader As String = ""
        Public PrintFooter As Boolean = True
        Public PrintHeaderFirstPageOnly As Boolean = True
        Public PrintDiffNum As Boolean = True

        Sub DoPrint()

        End Sub
        Sub PrintPreview()

        End Sub
        Sub PageSetup()

        End Sub
    End Class
End Module
