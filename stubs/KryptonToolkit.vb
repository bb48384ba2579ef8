' Stand-in for the ComponentFactory.Krypton.Toolkit WinForms library, which no registry here serves:
' the members the plug-in uses, on the plain WinForms controls.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace ComponentFactory.Krypton.Toolkit

    Public Enum PaletteMode
        [Global]
    End Enum

    Public Enum PaletteBackStyle
        GridBackgroundList
    End Enum

    Public Enum SeparatorStyle
        LowProfile
    End Enum

    Public Class KryptonForm
        Inherits Form
    End Class

    Public Class KryptonManager
        Inherits Component

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class

    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Property PaletteMode As PaletteMode
        ''' <summary>
        ''' In the Krypton toolkit PanelBackStyle picks the palette style that the panel paints its
        ''' background with; this stub only stores it and PaletteMode, so the panel paints as a
        ''' plain WinForms Panel.
        ''' </summary>
        Public Property PanelBackStyle As PaletteBackStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' Panel1 and Panel2 side by side: Panel1 is SplitterDistance wide, Panel2 takes the rest past the
    ''' separator.
    ''' </summary>
    Public Class KryptonSplitContainer
        Inherits KryptonPanel

        Private Const SeparatorWidth As Integer = 4
        Private distance As Integer = 50

        Public ReadOnly Property Panel1 As New KryptonPanel
        Public ReadOnly Property Panel2 As New KryptonPanel
        Public Property ContainerBackStyle As PaletteBackStyle
        Public Property SeparatorStyle As SeparatorStyle

        Public Sub New()
            Controls.Add(Panel1)
            Controls.Add(Panel2)
        End Sub

        Public Property SplitterDistance As Integer
            Get
                Return distance
            End Get
            Set(ByVal value As Integer)
                distance = value
                PerformLayout()
            End Set
        End Property

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Panel1.SetBounds(0, 0, distance, Height)
            Panel2.SetBounds(distance + SeparatorWidth, 0, Math.Max(0, Width - distance - SeparatorWidth), Height)
        End Sub
    End Class

End Namespace
