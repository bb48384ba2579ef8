Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Windows.Forms
Imports Auxpecker

''' <summary>
''' A part library beside Auxpecker.dll, and the panel opened as the start program opens it.
''' </summary>
Module PartLibrary
    Public ReadOnly Root As String = Path.GetDirectoryName(GetType(ctrAuxPecker).Assembly.Location)

    ''' <summary>
    ''' Bolts holds two parts and the subfolder Metric with one more; Nuts holds none.
    ''' </summary>
    Public Sub MakeLibrary()
        Directory.CreateDirectory(Path.Combine(Root, "Bolts", "Metric"))
        Directory.CreateDirectory(Path.Combine(Root, "Nuts"))
        For Each part As String In {"M6.png", "M8.png", Path.Combine("Metric", "M10.png")}
            Using preview As New Bitmap(8, 8)
                preview.Save(Path.Combine(Root, "Bolts", part), ImageFormat.Png)
            End Using
        Next
    End Sub

    Public Function PanelWindow() As Form
        Return Application.OpenForms.Cast(Of Form)().SingleOrDefault(Function(f) f.Text = "Auxpecker")
    End Function

    Public Function OpenPanel() As ctrAuxPecker
        MakeLibrary()
        Call New AuxpeckerPlugIn().OnLoadPlugIn()
        Call New auxpecker().RunCommand(Nothing)
        Application.DoEvents()
        Return PanelWindow().Controls.OfType(Of ctrAuxPecker)().Single()
    End Function

    Public Sub CloseWindows()
        For Each window As Form In Application.OpenForms.Cast(Of Form)().ToList()
            window.Dispose()
        Next
    End Sub
End Module
