' Builds a Rhino panel that browses folders under SharedState.LibraryRoot() in a tree, shows the
' PNG files of the chosen folder as thumbnails, and imports the chosen part into Rhino. TextBox3
' holds the current folder path relative to the library root, and TextBox1 holds the selected file
' name. The import reads both text boxes. Selecting a tree node rewrites TextBox3, rebuilds
' ImageColl1 and ListView1 together, and adds that node's child folders the first time it is
' opened. List items point at images by index, so each file must add exactly one image before its
' item is added.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Threading
Imports RMA.Rhino
Imports System.IO
Imports System.Drawing

Public Class ctrAuxPecker
    ''' <summary>
    ''' Lists folders. The names it returns are appended to the path that was passed in to build
    ''' each node's Tag.
    ''' </summary>
    Private fs As FileSystem

    Public Sub New()
        fs = New FileSystem
        InitializeComponent()

        ' The selection handler is attached here because its declaration has no Handles clause.
        AddHandler ListView1.SelectedIndexChanged, AddressOf ListView1_SelectedIndexChanged

    End Sub
    Public Shared Function BarID() As Guid
        Return New Guid("{F65955F3-9E61-4837-97EA-DD58B39C0433}")
    End Function

    'Forms event================================================================================================================
    Private Sub ctrAuxPecker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Sets the culture on the panel's thread, and the setting stays in effect after this
            ' method returns.
            Thread.CurrentThread.CurrentCulture = New CultureInfo("en-GB")
            TreeView1.Sorted = True
            PopulateTreeview()
        Catch ex As Exception
            MsgBox("Error : " & ex.ToString)
        End Try
    End Sub

    'Add image to imagelist=================================================================================================
    Private Sub getimages(ByVal loc As String)
        ' Every thumbnail is stretched to 100 x 100, whatever the file's aspect ratio.
        Dim img As Bitmap
        Dim thmb As Image
        Dim cb As IntPtr
        Try
            'Creates an instance of a Bitmap from the specified file.
            img = New Bitmap(IO.Path.GetFullPath(loc))
            'Gets a 100 x 100 thumbnail of the original image.
            thmb = img.GetThumbnailImage(100, 100, New Image.GetThumbnailImageAbort(AddressOf ThumbnailCallback), cb)
            'Add thumbnail to image collection
            ImageColl1.Images.Add(thmb)
        Catch ex As Exception
            MsgBox("Error : " & ex.ToString)
            'A blank thumbnail keeps the files after this one on their own images
            ImageColl1.Images.Add(New Bitmap(100, 100))
        End Try
    End Sub

    Private Sub Getfiles()
        Dim selectedim As Integer
        Dim fname As String
        Try
            Dim rvt As String = TextBox3.Text
            fname = SharedState.LibraryRoot() & "\" & rvt
            Dim di As New IO.DirectoryInfo(fname)
            Dim aryFi As IO.FileInfo() = di.GetFiles("*.png")
            Dim fi As IO.FileInfo
            ' The image index rises with each file. For A.png and B.png, the thumbnails land at 0
            ' and 1, and items "A.png" and "B.png" point at 0 and 1.
            For Each fi In aryFi
                getimages(fname & "\" & fi.Name)
                ListView1.Items.Add(fi.Name, selectedim)
                selectedim = selectedim + 1
            Next
        Catch ex As Exception
            MsgBox("Error : " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one item per existing image, labelled from 1. With three images this adds "Part 1" to
    ''' "Part 3" on indexes 0 to 2.
    ''' </summary>
    Private Sub PopulateImagelist()
        Dim i As Integer
        Dim maxi As Integer
        Dim s As String
        Try
            maxi = ImageColl1.Images.Count - 1
            For i = 0 To maxi
                s = "Part " & (i + 1)
                ListView1.Items.Add(s, i)
            Next i
        Catch ex As Exception
            MsgBox("Error : " & ex.ToString)
        End Try
    End Sub

    'Selected image show in the textbox=============================================================================================
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim fn As String
        Try
            Dim rvt As String = TextBox3.Text
            fn = SharedState.LibraryRoot() & "\" & rvt
            Dim selected As String = ListView1.FocusedItem.Text
            ' The file is opened before TextBox1 is set, so a file that fails to load shows an
            ' error and leaves the previous selection in place.
            Dim im As New Bitmap(IO.Path.GetFullPath(fn & "\" & selected))
            TextBox1.Text = selected
        Catch ex As Exception
            MsgBox("Error : " & ex.ToString)
        End Try
    End Sub

    Private Sub ImportSelectedPart()
        Try
            Dim fam As String = TextBox3.Text
            Dim rvt As String = TextBox1.Text
            Dim fn As String = SharedState.LibraryRoot() & "\" & fam
            ' No separator is added because TextBox3 already ends in a backslash. "Bolts\" with
            ' "M6.png" gives the root & "\Bolts\M6.png".
            Dim cmd As String = fn & rvt
            ' The quotes keep paths with spaces intact, and _Enter ends the command's options.
            RhUtil.RhinoApp.RunScript("_-Import """ & cmd & """" & " _Enter")
            ListView1.Items.Clear()
            ImageColl1.Images.Clear()
            Getfiles()
            ' Selects every object in the document once the import has run.
            RhUtil.RhinoApp.RunScript("_SelAll")
        Catch ex As Exception
            MsgBox("Error : " & ex.ToString)
        End Try
    End Sub

    Private Function ThumbnailCallback() As Boolean

    End Function

    'treeview============================================================================================================

    Private Sub PopulateTreeview()
        Try
            Dim filtersys As String = TextBox3.Text
            Dim fn As String = SharedState.LibraryRoot() & "\" & filtersys
            Me.TreeView1.Nodes.Clear()
            Dim x() As String = fs.GetDirectories(fn, "*.*")
            Dim tn As TreeNode
            Dim i As Short
            ' Stops at Length - 2, so the last returned entry gets no node. With four entries,
            ' only indexes 0 to 2 are added.
            For i = 0 To x.Length - 2
                tn = TreeView1.Nodes.Add(x(i))
                ' The Tag carries the folder's path with a trailing backslash, and AfterSelect
                ' lists subfolders from it.
                tn.Tag = fn & x(i) & "\"
            Next
        Catch ex As Exception
            MsgBox("Error : " & ex.ToString)
        End Try
    End Sub

    Private Function NodeExists(ByVal node As TreeNode, ByVal path As String) As Boolean
        Try
            NodeExists = False
            ' Compares the Tag as a string with the caller's path, trailing backslash included.
            If node.Tag = path Then
                NodeExists = True
                Exit Function
            End If
            For Each child As TreeNode In node.Nodes
                NodeExists(child, path)
            Next
        Catch ex As Exception
            MsgBox("Error : " & ex.ToString)
        End Try
    End Function

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' TextBox3 holds the selected node's path ending in a backslash. For a node "Bolts" it
        ' becomes "Bolts\", so a part "M6.png" resolves to SharedState.LibraryRoot() & "\Bolts\M6.png".
        TextBox3.Text = e.Node.FullPath & "\"

        ListView1.Items.Clear()
        ImageColl1.Images.Clear()

        Getfiles()

        ' This handler covers only the steps below, because Getfiles catches its own errors.
        On Error GoTo Errhand

        Dim x() As String
        Dim z As Short
        Dim tn As TreeNode
        Dim snode As TreeNode

        snode = TreeView1.SelectedNode

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        x = fs.GetDirectories(e.Node.Tag, "*.*")
        ' As in PopulateTreeview, the last listed entry is skipped.
        For z = 0 To x.Length - 2
            'Check this level
            For Each tn In snode.Nodes
                ' A match with any existing child ends the method. On a second selection of
                ' "Bolts", its child "M6" matches "Bolts\M6\" at once, so no duplicate children
                ' are added.
                If NodeExists(tn, e.Node.Tag & x(z) & "\") Then
                    Cursor.Current = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
            Next
            snode.Nodes.Add(x(z)).Tag = e.Node.Tag & x(z) & "\"
        Next
        Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Sub

Errhand:
        ' Error 91 (object variable not set) ends the method with no message.
        If Err.Number = 91 Then Exit Sub
        MsgBox(Err.Number & " : " & Err.Description, _
        MsgBoxStyle.Critical, )

    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            Dim frm As New AboutBox1
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox("Error : " & ex.ToString)
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try
            ' The toolbar button imports whatever folder and file the two text boxes currently
            ' name.
            ImportSelectedPart()
        Catch ex As Exception
            MsgBox("Error : " & ex.ToString)
        End Try
    End Sub
End Class
