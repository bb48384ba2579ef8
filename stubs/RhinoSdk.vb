' Stand-in for the CAD host's SDK (namespaces RMA.Rhino and RMA.UI). The host is not rebuilt: these
' are the members the plug-in calls, doing just enough for its code to run outside the host.
Imports System.Collections.Generic
Imports System.Windows.Forms

Namespace RMA.Rhino

    Public MustInherit Class MRhinoUtilityPlugIn
        Public MustOverride Function PlugInID() As Guid
        Public MustOverride Function PlugInName() As String
        Public MustOverride Function PlugInVersion() As String
        Public MustOverride Function OnLoadPlugIn() As Integer
        Public Overridable Sub OnUnloadPlugIn()
        End Sub
    End Class

    Public MustInherit Class MRhinoPlugInAttributes
        Public MustOverride Function Address() As String
        Public MustOverride Function Country() As String
        Public MustOverride Function Email() As String
        Public MustOverride Function Fax() As String
        Public MustOverride Function Organization() As String
        Public MustOverride Function Phone() As String
        Public MustOverride Function UpdateURL() As String
        Public MustOverride Function Website() As String
    End Class

    Public Interface IRhinoCommandContext
    End Interface

    Public Interface IRhinoCommand
        Enum result
            success
        End Enum
    End Interface

    Public MustInherit Class MRhinoCommand
        Public MustOverride Function CommandUUID() As Guid
        Public MustOverride Function EnglishCommandName() As String
        Public MustOverride Function RunCommand(ByVal context As IRhinoCommandContext) As IRhinoCommand.result
    End Class

    Public Class RhUtil
        Private Shared ReadOnly app As New MRhinoApp

        Public Shared Function RhinoApp() As MRhinoApp
            Return app
        End Function
    End Class

    ''' <summary>
    ''' The host's command line: each script handed to it is written to standard output, one line each.
    ''' </summary>
    Public Class MRhinoApp
        Public Sub RunScript(ByVal script As String)
            Console.WriteLine(script)
        End Sub
    End Class

End Namespace

Namespace RMA.UI

    Public Class MRhinoUiDockBar
        Friend ReadOnly Id As Guid
        Friend ReadOnly Caption As String
        Friend ReadOnly Control As Control
        Friend Window As Form

        Public Sub New(ByVal id As Guid, ByVal caption As String, ByVal control As Control)
            Me.Id = id
            Me.Caption = caption
            Me.Control = control
        End Sub
    End Class

    ''' <summary>
    ''' Keeps each dock bar under its id; a bar is shown, in a window of its own, only when asked.
    ''' </summary>
    Public Class MRhinoDockBarManager
        Private Shared ReadOnly bars As New Dictionary(Of Guid, MRhinoUiDockBar)

        Public Shared Sub CreateRhinoDockBar(ByVal plugIn As RMA.Rhino.MRhinoUtilityPlugIn, ByVal bar As MRhinoUiDockBar, ByVal show As Boolean)
            bars(bar.Id) = bar
            If show Then ShowDockBar(bar.Id, True, False)
        End Sub

        Public Shared Function ShowDockBar(ByVal id As Guid, ByVal show As Boolean, ByVal floating As Boolean) As Boolean
            Dim bar As MRhinoUiDockBar = Nothing
            If Not bars.TryGetValue(id, bar) Then Return False
            If bar.Window Is Nothing Then
                bar.Window = New Form With {.Text = bar.Caption, .ClientSize = bar.Control.Size}
                bar.Control.Dock = DockStyle.Fill
                bar.Window.Controls.Add(bar.Control)
            End If
            bar.Window.Visible = show
            Return True
        End Function
    End Class

End Namespace
