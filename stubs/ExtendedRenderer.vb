' Stand-in for the AC.ExtendedRenderer.Toolkit WinForms library, which no registry here serves: a tree
' and a list view with the properties the plug-in sets, drawing their own nodes and items.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace AC.ExtendedRenderer.Toolkit

    Public Class KryptonTreeView
        Inherits TreeView

        Public Property DrawFocus As Boolean
        Public Property EnableSelectionBorder As Boolean
        Public Property EnableVistaCheckBoxes As Boolean
        Public Property EnableVistaSigns As Boolean
        Public Property EnableVisualSigns As Boolean
        Public Property FlatDesign As Boolean
        Public Property FlatDesignColor As Color
        Public Property FlatDesignColorLostFocus As Color
        Public Property GradientDirection As LinearGradientMode
        Public Property GradientEndColorLostFocus As Color
        Public Property GradientEndColorStyled As Color
        Public Property GradientStartColorLostFocus As Color
        Public Property GradientStartColorStyled As Color
        Public Property NodeFocusColor As Color = SystemColors.Highlight
        Public Property NodeTextColor As Color = SystemColors.WindowText
        Public Property PersistentColors As Boolean
        Public Property UseStyledColors As Boolean

        ''' <summary>
        ''' Draws the node's row: the selected one on NodeFocusColor, every text in NodeTextColor, and a
        ''' plus or minus sign before a node with children.
        ''' </summary>
        Protected Overrides Sub OnDrawNode(ByVal e As DrawTreeNodeEventArgs)
            Dim label As Rectangle = e.Node.Bounds
            Dim back As Color = If((e.State And TreeNodeStates.Selected) <> 0, NodeFocusColor, BackColor)
            Using brush As New SolidBrush(back)
                e.Graphics.FillRectangle(brush, e.Bounds)
            End Using
            If EnableVisualSigns AndAlso e.Node.Nodes.Count > 0 Then
                TextRenderer.DrawText(e.Graphics, If(e.Node.IsExpanded, "-", "+"), Font, New Point(label.Left - 14, label.Top), NodeTextColor)
            End If
            TextRenderer.DrawText(e.Graphics, e.Node.Text, Font, label.Location, NodeTextColor)
            MyBase.OnDrawNode(e)
        End Sub
    End Class

    Public Class KryptonListView
        Inherits ListView

        Public Property AlternateRowColor As Color
        Public Property AlternateRowColorEnabled As Boolean
        Public Property AutoSizeLastColumn As Boolean
        Public Property EnableDragDrop As Boolean
        Public Property EnableHeaderGlow As Boolean
        Public Property EnableHeaderHotTrack As Boolean
        Public Property EnableHeaderRendering As Boolean
        Public Property EnableSelectionBorder As Boolean
        Public Property EnableSorting As Boolean
        Public Property EnableVistaCheckBoxes As Boolean
        Public Property ForceLeftAlign As Boolean
        Public Property IndendFirstItem As Boolean
        Public Property LineAfter As Integer
        Public Property LineBefore As Integer
        Public Property PersistentColors As Boolean
        Public Property SelectEntireRowOnSubItem As Boolean
        Public Property UseStyledColors As Boolean

        ''' <summary>
        ''' Draws an item as its LargeImageList image with its text centred below, on the highlight
        ''' colour when selected.
        ''' </summary>
        Protected Overrides Sub OnDrawItem(ByVal e As DrawListViewItemEventArgs)
            Dim text As Rectangle = e.Bounds
            Dim fore As Color = ForeColor
            If e.Item.Selected Then
                e.Graphics.FillRectangle(SystemBrushes.Highlight, e.Bounds)
                fore = SystemColors.HighlightText
            End If
            If LargeImageList IsNot Nothing AndAlso e.Item.ImageIndex >= 0 AndAlso e.Item.ImageIndex < LargeImageList.Images.Count Then
                Dim size As Size = LargeImageList.ImageSize
                LargeImageList.Draw(e.Graphics, e.Bounds.Left + (e.Bounds.Width - size.Width) \ 2, e.Bounds.Top, e.Item.ImageIndex)
                text = Rectangle.FromLTRB(e.Bounds.Left, e.Bounds.Top + size.Height, e.Bounds.Right, e.Bounds.Bottom)
            End If
            TextRenderer.DrawText(e.Graphics, e.Item.Text, Font, text, fore, TextFormatFlags.HorizontalCenter Or TextFormatFlags.WordBreak)
            MyBase.OnDrawItem(e)
        End Sub
    End Class

End Namespace
