' A Rhino utility plug-in that, when loaded, builds one ctrAuxPecker control and registers it with
' Rhino as a dock bar under ctrAuxPecker.BarID. The auxpecker command later shows that bar by the
' same ID. Rhino reads PlugInID, PlugInName and PlugInVersion to identify the plug-in.
Imports RMA.Rhino
Imports RMA.UI
Imports System.Windows.Forms
Imports System.Runtime.InteropServices

Public Class AuxpeckerPlugIn
    Inherits RMA.Rhino.MRhinoUtilityPlugIn

    ''' <summary>
    ''' This is Nothing until OnLoadPlugIn first runs; after that it holds the control that the dock
    ''' bar displays.
    ''' </summary>
    Dim ctrAuxPeckerInstance As ctrAuxPecker = Nothing

    Sub New()
    End Sub

    Public Overrides Function PlugInID() As System.Guid
        ' Rhino keys the plug-in by this GUID, so changing it makes Rhino treat it as a different
        ' plug-in.
        Return New Guid("7c8daa68-3f74-49d0-9f7c-b87d650d5d4e")
    End Function

    Public Overrides Function PlugInName() As String
        Return "auxpecker"
    End Function

    Public Overrides Function PlugInVersion() As String
        Return "1.0.0.1"
    End Function

    Public Overrides Function OnLoadPlugIn() As Integer
        Try
            ' The Nothing check keeps a repeated load from creating a second control and dock bar.
            If ctrAuxPeckerInstance Is Nothing Then
                ctrAuxPeckerInstance = New ctrAuxPecker
                Dim uiBar As New MRhinoUiDockBar(ctrAuxPecker.BarID, "Auxpecker", ctrAuxPeckerInstance)
                MRhinoDockBarManager.CreateRhinoDockBar(Me, uiBar, False)
            End If
            Return 1
        Catch ex As Exception
            MsgBox("Error " & ex.ToString)
        End Try
    End Function

    Public Overrides Sub OnUnloadPlugIn()

    End Sub

End Class
