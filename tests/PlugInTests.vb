Imports System.Windows.Forms
Imports Auxpecker
Imports RMA.Rhino
Imports RMA.UI
Imports Xunit

Public Class PlugInTests
    Implements IDisposable

    <Fact>
    Public Sub LoadRegistersOneHiddenPanelThatTheCommandShows()
        MakeLibrary()
        Dim plugIn As New AuxpeckerPlugIn
        Assert.Equal(1, plugIn.OnLoadPlugIn())
        ' Loading registers the panel hidden, so no window titled Auxpecker exists until the
        ' command runs.
        Assert.Null(PanelWindow())
        Assert.Equal(IRhinoCommand.result.success, New auxpecker().RunCommand(Nothing))
        Dim panel As Control = PanelWindow().Controls(0)
        Assert.IsType(Of ctrAuxPecker)(panel)

        Assert.Equal(1, plugIn.OnLoadPlugIn())
        Assert.True(MRhinoDockBarManager.ShowDockBar(ctrAuxPecker.BarID, True, False))
        ' The same control must come back: a new bar under BarID would have no window yet in the
        ' stub manager, so showing it would open a second window.
        Assert.Same(panel, PanelWindow().Controls(0))
    End Sub

    <Fact>
    Public Sub PublisherDetailsAreNeverNothing()
        Dim attributes As New MyPlugIn1Attributes
        Assert.Equal(String.Empty, attributes.Address())
        Assert.Equal(String.Empty, attributes.Fax())
        Assert.Equal(String.Empty, attributes.Phone())
        ' Only Address, Fax and Phone are pinned to String.Empty; the other five need only be
        ' non-null.
        Assert.All({attributes.Country(), attributes.Email(), attributes.Organization(), attributes.UpdateURL(), attributes.Website()}, Sub(value) Assert.NotNull(value))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseWindows()
    End Sub
End Class
