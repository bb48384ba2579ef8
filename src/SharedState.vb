Friend Module SharedState
  ''' <summary>
  ''' One value shared by the whole plug-in; Nothing until first assigned.
  ''' </summary>
  Public StatusText As String
End Module
