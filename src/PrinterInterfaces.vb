''' <summary>
''' Interface for printer readers that support encoder operations like writing a magnetic stripe.
''' </summary>
Public Interface IPrinterReadPermission
  ''' <summary>
  ''' Read permission of card and writing <see cref="GRequest"/> message
  ''' </summary>
  Function ReadPermission(ByVal Request As GRequest) As Boolean
  ''' <summary>
  ''' Eject card of Reader (request) and writing <see cref="GRequest"/> message
  ''' </summary>
  Function EjectCard(ByVal Request As GRequest) As Boolean
  ''' <summary>
  ''' Get Serial Number of card (on entry)
  ''' </summary>
  Function GetSerialNumber(ByVal Request As GRequest) As Boolean
End Interface

''' <summary>
''' Interface for printer modules to support monetic module
''' </summary>
Public Interface IPrinterMonetic
  ''' <summary>
  ''' Treat monetic request 
  ''' </summary>
  Function TreatMonetic(ByVal Request As GRequest) As GDeclaration.ERequestStatus
End Interface


''' <summary>
''' Interface for recycler modules to support recycling module
''' </summary>
Public Interface IPrinterRecycle
  ''' <summary>
  ''' Recycling of card
  ''' </summary>
  Function Recycle(Request As GRequest) As GDeclaration.ERequestStatus
End Interface


''' <summary>
''' Interface for rental module with client
''' </summary>
Public Interface IPrinterRental
  ''' <summary>
  ''' Write of Rental information
  ''' </summary>
  Function RentalWrite(Request As GRequest) As GDeclaration.ERequestStatus
  ''' <summary>
  ''' Read of Rental information
  ''' </summary>
  Function RentalRead(Request As GRequest) As GDeclaration.ERequestStatus
End Interface
