''' <summary>
''' The publisher strings that MyPlugIn1Attributes reads by integer key are hidden from a reader, and
''' the store that held them is not part of this project. They stay hidden: GetString decodes nothing
''' and returns String.Empty for every key, so the attributes never return Nothing.
''' </summary>
Friend Module ResourceStore
  Public Function GetString(ByVal key As Integer) As String
    Return String.Empty
  End Function
End Module
