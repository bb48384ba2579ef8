''' <summary>
''' Supplies the Rhino plug-in's publisher details by overriding the MRhinoPlugInAttributes
''' functions. Country, email, organization, update URL and website are fetched from ResourceStore
''' by integer key, while address, fax and phone return empty strings.
''' </summary>
Public Class MyPlugIn1Attributes
  Inherits RMA.Rhino.MRhinoPlugInAttributes

  Public Overrides Function Address() As String
    Return String.Empty
  End Function

  Public Overrides Function Country() As String
    ' The text comes from ResourceStore under this key, as it does for each other non-empty
    ' member.
    Return ResourceStore.GetString(-813478718)
  End Function

  Public Overrides Function Email() As String
    Return ResourceStore.GetString(-813478703)
  End Function

  Public Overrides Function Fax() As String
    Return String.Empty
  End Function

  Public Overrides Function Organization() As String
    Return ResourceStore.GetString(-813478672)
  End Function

  Public Overrides Function Phone() As String
    Return String.Empty
  End Function

  Public Overrides Function UpdateURL() As String
    Return ResourceStore.GetString(-813478144)
  End Function

  Public Overrides Function Website() As String
    Return ResourceStore.GetString(-813478108)
  End Function

End Class
