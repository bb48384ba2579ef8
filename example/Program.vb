' The start: a short program that does the CAD host's part and no more. It loads the plug-in, prints
' what the host reads of it, runs the auxpecker command as a user typing its name would, and runs the
' message loop until the panel's window is closed.
Imports System.Windows.Forms
Imports Auxpecker
Imports RMA.Rhino

Module Program
    Sub Main()
        Dim plugIn As New AuxpeckerPlugIn
        Console.WriteLine("OnLoadPlugIn: " & plugIn.OnLoadPlugIn())
        Console.WriteLine(plugIn.PlugInName() & " " & plugIn.PlugInVersion() & " " & plugIn.PlugInID().ToString())
        Dim attributes As New MyPlugIn1Attributes
        For Each name As String In {"Address", "Country", "Email", "Fax", "Organization", "Phone", "UpdateURL", "Website"}
            Console.WriteLine(name & ": " & CallByName(attributes, name, CallType.Method))
        Next

        Dim typed As String = "auxpecker"
        For Each type As Type In GetType(AuxpeckerPlugIn).Assembly.GetTypes()
            If type.IsSubclassOf(GetType(MRhinoCommand)) Then
                Dim command As MRhinoCommand = CType(Activator.CreateInstance(type), MRhinoCommand)
                If command.EnglishCommandName() = typed Then Console.WriteLine(typed & ": " & command.RunCommand(Nothing).ToString())
            End If
        Next
        If Application.OpenForms.Count > 0 Then Application.Run(Application.OpenForms(0))
    End Sub
End Module
