''' <summary>
''' Information on a new firmware.
''' </summary>
Public Class GFirmwareUpdate
  ''' <summary>The firmware version.</summary>
  Public Version As String
End Class
