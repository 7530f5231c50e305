''' <summary>
''' Interface for the ability to update the device firmware
''' </summary>
Public Interface IFirmwareUpdatable
  ''' <summary>
  ''' Queries the firmware updates for this device.
  ''' </summary>
  ''' <returns>An array of new firmware information.</returns>
  ''' <remarks>Can throw an exception if the update query fails</remarks>
  Function QueryFirmwareUpdates() As GFirmwareUpdate()
  ''' <summary>
  ''' Applies a firmware update from a list of <see cref="QueryFirmwareUpdates" />
  ''' </summary>
  ''' <param name="firmwareUpdate">The firmware update from the device firmware updates list of the device.</param>
  ''' <returns><b>True</b> if a firmware upgrade is active, <b>False</b> otherwise (already has this firmware, no update available, ...).</returns>
  ''' <remarks><see cref="GetFirmwareUpdateProgress"/> must be polled for a successful or failed result on the running update process.</remarks>
  Function ApplyFirmwareUpdate(ByVal firmwareUpdate As GFirmwareUpdate) As Boolean
  ''' <summary>
  ''' Checks the status of the current firmware upgrade process.
  ''' </summary>
  ''' <returns>The current state of the firmware update.</returns>
  Function GetFirmwareUpdateProgress() As FirmwareUpdateProgress
End Interface
