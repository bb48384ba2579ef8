' A Rhino command named auxpecker that shows the dock bar the plug-in registered on load.
Imports RMA.Rhino
Imports RMA.UI
Imports System.Windows.Forms
Imports System.Runtime.InteropServices

Public Class auxpecker
    Inherits RMA.Rhino.MRhinoCommand

    Public Overrides Function CommandUUID() As System.Guid
        Return New System.Guid("422ce56a-b49c-4b78-a07d-918cf6553cea")
    End Function

    Public Overrides Function EnglishCommandName() As String
        Return "auxpecker"
    End Function

    Public Overrides Function RunCommand(ByVal context As RMA.Rhino.IRhinoCommandContext) As RMA.Rhino.IRhinoCommand.result
        Try
            ' The bar is looked up by the same ctrAuxPecker.BarID that OnLoadPlugIn used when
            ' creating it; any exception is shown in a message box.
            MRhinoDockBarManager.ShowDockBar(ctrAuxPecker.BarID(), True, False)
            Return RMA.Rhino.IRhinoCommand.result.success
        Catch ex As Exception
            MsgBox("Error " & ex.ToString)
        End Try
    End Function
End Class
