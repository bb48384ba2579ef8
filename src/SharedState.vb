Friend Module SharedState
  ''' <summary>
  ''' One value shared by the whole plug-in; Nothing until first assigned.
  ''' </summary>
  Public StatusText As String

  ''' <summary>
  ''' The root folder of the part library: the folder that holds the plug-in's own assembly, with no
  ''' trailing backslash.
  ''' </summary>
  Public Function LibraryRoot() As String
    Return IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location)
  End Function
End Module
