''' <summary>
''' State of a firmware update.
''' </summary>
Public Enum FirmwareUpdateProgress
  ''' <summary>No update running.</summary>
  None
  ''' <summary>Update running.</summary>
  Running
  ''' <summary>Update succeeded.</summary>
  Succeeded
  ''' <summary>Update failed.</summary>
  Failed
End Enum
