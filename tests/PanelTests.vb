Imports System.IO
Imports System.Windows.Forms
Imports Auxpecker
Imports Xunit

''' <summary>
''' xUnit makes a new instance for each test, so every test gets a panel freshly opened by
''' OpenPanel, and Dispose closes every window afterwards.
''' </summary>
Public Class PanelTests
    Implements IDisposable

    Private ReadOnly panel As ctrAuxPecker = OpenPanel()
    ''' <summary>
    ''' Find also searches nested controls, and indexing (0) throws when no control has that name,
    ''' so a renamed control fails every test at construction.
    ''' </summary>
    Private ReadOnly tree As TreeView = CType(panel.Controls.Find("TreeView1", True)(0), TreeView)
    Private ReadOnly list As ListView = CType(panel.Controls.Find("ListView1", True)(0), ListView)
    Private ReadOnly buttons As ToolStripItemCollection = CType(panel.Controls.Find("ToolStrip1", True)(0), ToolStrip).Items

    Private Function Category(ByVal name As String) As TreeNode
        ' Single throws unless exactly one top-level node has this text; setting SelectedNode lets
        ' the panel react as it would to a user's pick.
        Dim node As TreeNode = tree.Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = name)
        tree.SelectedNode = node
        Return node
    End Function

    Private Function Parts() As String()
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).OrderBy(Function(t) t).ToArray()
    End Function

    Private Sub SelectPart(ByVal name As String)
        Dim item As ListViewItem = list.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = name)
        item.Focused = True
        item.Selected = True
    End Sub

    <Fact>
    Public Sub TheTreeListsTheLibrarysCategoriesSorted()
        Assert.Equal({"Bolts", "Nuts"}, tree.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
    End Sub

    <Fact>
    Public Sub ACategoryListsItsPartsWithThumbnailsAndItsSubfolders()
        Dim bolts As TreeNode = Category("Bolts")
        ' M10.png lies in the Metric subfolder and is not expected among the parts of Bolts.
        Assert.Equal({"M6.png", "M8.png"}, Parts())
        Assert.Equal(2, list.LargeImageList.Images.Count)
        Assert.Equal({"Metric"}, bolts.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
    End Sub

    <Fact>
    Public Sub SubfoldersAreAddedOnlyOnTheFirstSelectionAndACategoryWithNoPngListsNothing()
        Dim bolts As TreeNode = Category("Bolts")
        Category("Nuts")
        Assert.Empty(Parts())
        Category("Bolts")
        ' Had the subfolders been added again on the second selection, Bolts would hold two Metric
        ' nodes.
        Assert.Equal(1, bolts.Nodes.Count)
        Assert.Equal({"M6.png", "M8.png"}, Parts())
    End Sub

    <Fact>
    Public Sub ClickingAPartPutsItsNameInTextBox1()
        Category("Bolts")
        SelectPart("M8.png")
        Assert.Equal("M8.png", panel.Controls.Find("TextBox1", True)(0).Text)
    End Sub

    <Fact>
    Public Sub SelectPartImportsThePartThenSelectsAllAndRebuildsTheList()
        Category("Bolts")
        SelectPart("M6.png")
        Dim commandLine As New StringWriter
        Dim standardOutput As TextWriter = Console.Out
        ' The stub command line writes each script to Console.Out, so capturing it records what
        ' the button ran; Finally restores the output even if the click throws.
        Console.SetOut(commandLine)
        Try
            buttons("ToolStripButton1").PerformClick()
        Finally
            Console.SetOut(standardOutput)
        End Try
        ' The expected output is two scripts in order, each on its own line: the import with the
        ' part's full path in quotes, then _SelAll.
        Dim expected As String = "_-Import """ & Root & "\Bolts\M6.png"" _Enter" & Environment.NewLine & "_SelAll" & Environment.NewLine
        Assert.Equal(expected, commandLine.ToString())
        Assert.Equal({"M6.png", "M8.png"}, Parts())
    End Sub

    <Fact>
    Public Sub TheAboutBoxOpensAndItsButtonClosesIt()
        Dim shown As Integer
        ' The box is looked for from a WinForms timer, whose Tick runs on the UI thread whenever
        ' messages are pumped, including inside a modal loop that the click may open.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim about As AboutBox1 = Application.OpenForms.OfType(Of AboutBox1)().SingleOrDefault()
                If about Is Nothing Then Return
                shown += 1
                ' A box still open at a second look did not close: close it so the test ends.
                If shown > 1 Then about.Dispose() Else CType(about.Controls("Button1"), Button).PerformClick()
            End Sub
        timer.Start()
        buttons("ToolStripButton2").PerformClick()
        timer.Dispose()
        ' A count of one means the box was found once, its button closed it, and later ticks no
        ' longer found it.
        Assert.Equal(1, shown)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A window left open would give the next test two forms titled Auxpecker, and
        ' PanelWindow's SingleOrDefault throws when it finds two.
        CloseWindows()
    End Sub
End Class
