''' <summary>
''' A request that a device module treats.
''' </summary>
Public Class GRequest
  ''' <summary>The message the module writes, such as the card's serial number.</summary>
  Public Message As String
End Class
