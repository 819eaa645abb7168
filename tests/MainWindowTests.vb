''' <summary>
''' Exercises the main window and the module routines that act on it. Each test gets a fresh
''' frmMainGraph, which the constructor shows and makes MainForm and which Dispose closes. Tests
''' that start a modal message loop go through RunAndThen, whose timer tick fires inside that loop.
''' This lets the test inspect and close whatever form the loop is waiting on.
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    Private ReadOnly window As New frmMainGraph

    Public Sub New()
        ' Makes this window MainForm, so code that goes through MainForm acts on it and not on
        ' some other form.
        MainForm = window
        window.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        window.Close()
    End Sub

    ' Calls run, which waits in a message loop, and whileOpen from a timer while it waits.
    Private Shared Sub RunAndThen(ByVal run As Action, ByVal whileOpen As Action)
        ' A Windows Forms timer ticks only while a message loop runs, so the tick lands inside
        ' run's loop. Stopping it first makes whileOpen run once.
        Dim timer As New Timer With {.Interval = 200, .Enabled = True}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   whileOpen()
                               End Sub
        run()
    End Sub

    <Fact>
    Public Sub StartOpensTheMainWindow()
        Dim started As frmMainGraph = Nothing
        ' Main replaces MainForm with a new window and blocks in Application.Run until the tick
        ' closes it.
        RunAndThen(AddressOf Program.Main, Sub()
                                               started = MainForm
                                               MainForm.Close()
                                           End Sub)
        ' started must be the window Main built, with a "Graphs" root node and a glossary read
        ' from Glossary.txt.
        Assert.NotSame(window, started)
        Assert.Equal("Graphs", started.TreeView1.Nodes(0).Text)
        Assert.Contains("Absolute Value", started.lstGlossary.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub GlossaryLinkShowsTheTerm()
        newLink_LinkClicked(New LinkLabel With {.Tag = "Absolute Value"}, Nothing)
        Assert.Equal("Absolute Value", window.TextBox2.Text)
        Assert.Equal("Absolute Value", window.lstGlossary.SelectedItem)
        Assert.StartsWith("The distance of a number from zero", window.lblDefinition.Text)

        ' A tag matching no term must leave the list unselected and the definition empty.
        newLink_LinkClicked(New LinkLabel With {.Tag = "Zebra"}, Nothing)
        Assert.Equal(-1, window.lstGlossary.SelectedIndex)
        Assert.Equal("", window.lblDefinition.Text)
    End Sub

    <Fact>
    Public Sub WizClickShowsTheAssistant()
        Assert.False(window.pnlAssistant.Visible)
        WizClick()
        Assert.True(window.pnlAssistant.Visible)
    End Sub

    <Fact>
    Public Sub CloseGraphRemovesOnlyThatGraph()
        Dim root As TreeNode = window.TreeView1.Nodes(0)
        root.Nodes.Add(New TreeNode("One") With {.Tag = "g1"})
        root.Nodes.Add(New TreeNode("Two") With {.Tag = "g2"})
        ' Removing g1 keeps g2 and the main panel hidden, and an unknown tag removes nothing.
        ' Removing the last graph empties the root, so the panel shows, the rule CheckMainPanel
        ' applies.
        CloseGraph("g1")
        Assert.Equal("g2", Assert.Single(root.Nodes.Cast(Of TreeNode)).Tag)
        Assert.False(window.pnlMain.Visible)
        CloseGraph("unknown")
        Assert.Equal(1, root.Nodes.Count)
        CloseGraph("g2")
        Assert.Equal(0, root.Nodes.Count)
        Assert.True(window.pnlMain.Visible)
    End Sub

    <Fact>
    Public Sub RenameNodeRenamesThatGraph()
        Dim root As TreeNode = window.TreeView1.Nodes(0)
        root.Nodes.Add(New TreeNode("One") With {.Tag = "g1"})
        RenameNode("Parabola", "g1")
        ' The unknown tag must leave g1's new name untouched.
        RenameNode("Other", "unknown")
        Assert.Equal("Parabola", root.Nodes(0).Text)
    End Sub

    <Fact>
    Public Sub LoadGraphOptionsOpensTheGraphPage()
        Dim page As Integer = -1
        RunAndThen(AddressOf LoadGraphOptions, Sub()
                                                   ' The dialog is modal, so it is found through
                                                   ' Application.OpenForms while its loop runs.
                                                   Dim options As frmOptions = Application.OpenForms.OfType(Of frmOptions).Single()
                                                   page = options.TabControl1.SelectedIndex
                                                   options.Close()
                                               End Sub)
        ' Index 2 is "Graph", the third page frmOptions adds.
        Assert.Equal(2, page)
    End Sub
End Class
