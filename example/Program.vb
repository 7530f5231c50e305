Imports GDevice
Imports GDevice.GDeclaration
Imports GDevice.GDeclaration.ERequestStatus

''' <summary>
''' Example card printer module of a caller, implementing every interface.
''' </summary>
Friend Class ExamplePrinter
  Implements IFirmwareUpdatable, IPrinterReadPermission, IPrinterMonetic, IPrinterRecycle, IPrinterRental
  ''' <summary>
  ''' Firmware starts at 1.0, and Progress stays at its default of None until an update is applied.
  ''' </summary>
  Private Firmware As String = "1.0", Rental As String, Progress As FirmwareUpdateProgress
  ''' <summary>
  ''' A Nothing card means no card is present; EjectCard and Recycle clear it.
  ''' </summary>
  Public Card As String
  Function QueryFirmwareUpdates() As GFirmwareUpdate() Implements IFirmwareUpdatable.QueryFirmwareUpdates
    Return {New GFirmwareUpdate With {.Version = "2.0"}}
  End Function
  Function ApplyFirmwareUpdate(update As GFirmwareUpdate) As Boolean Implements IFirmwareUpdatable.ApplyFirmwareUpdate
    ' Reapplying the current version returns False and leaves Progress as it was.
    If update.Version = Firmware Then Return False
    Firmware = update.Version
    Progress = FirmwareUpdateProgress.Succeeded
    Return True
  End Function
  Function GetFirmwareUpdateProgress() As FirmwareUpdateProgress Implements IFirmwareUpdatable.GetFirmwareUpdateProgress
    Return Progress
  End Function
  Function ReadPermission(request As GRequest) As Boolean Implements IPrinterReadPermission.ReadPermission
    ' The message is written before returning, so the caller reads the reason in either case.
    request.Message = If(Card Is Nothing, "no card", "allowed")
    Return Card IsNot Nothing
  End Function
  Function GetSerialNumber(request As GRequest) As Boolean Implements IPrinterReadPermission.GetSerialNumber
    request.Message = Card
    Return Card IsNot Nothing
  End Function
  Function EjectCard(request As GRequest) As Boolean Implements IPrinterReadPermission.EjectCard
    request.Message = "ejected"
    Card = Nothing
    Return True
  End Function
  Function TreatMonetic(request As GRequest) As ERequestStatus Implements IPrinterMonetic.TreatMonetic
    ' Val parses the leading number, so "5" gives Success, while text with no leading number gives
    ' 0 and Failure.
    Return If(Val(request.Message) > 0, Success, Failure)
  End Function
  Function Recycle(request As GRequest) As ERequestStatus Implements IPrinterRecycle.Recycle
    ' The status is decided before the card is cleared, so a second call gives Failure.
    Recycle = If(Card Is Nothing, Failure, Success)
    Card = Nothing
  End Function
  Function RentalWrite(request As GRequest) As ERequestStatus Implements IPrinterRental.RentalWrite
    Rental = request.Message
    Return Success
  End Function
  Function RentalRead(request As GRequest) As ERequestStatus Implements IPrinterRental.RentalRead
    ' Rental is kept on the instance, so a read through any request returns the last write.
    request.Message = Rental
    Return Success
  End Function
End Class

''' <summary>
''' Drives each job once, printing one line per job.
''' </summary>
Public Module Program
  ''' <summary>Runs the example.</summary>
  Sub Main()
    ' The request r is reused by several jobs, and each may overwrite its Message.
    Dim p As New ExamplePrinter With {.Card = "SN42"}, r As New GRequest With {.Message = "5"}, u = p.QueryFirmwareUpdates()(0)
    ' The interpolation runs left to right, giving True, then Succeeded, then False for the
    ' repeated version.
    Console.WriteLine($"Firmware {u.Version}: {p.ApplyFirmwareUpdate(u)} {p.GetFirmwareUpdateProgress()}, again {p.ApplyFirmwareUpdate(u)}")
    Console.WriteLine($"Monetic: {p.TreatMonetic(r)}")
    ' r.Message is read after RentalRead replaced "5" with "bike 7".
    Console.WriteLine($"Rental: {p.RentalWrite(New GRequest With {.Message = "bike 7"})} {p.RentalRead(r)} {r.Message}")
    Console.WriteLine($"Reader: {p.ReadPermission(r)} {r.Message}, {p.GetSerialNumber(r)} {r.Message}, {p.EjectCard(r)}")
    ' EjectCard cleared the card, so Recycle needs a new one to succeed.
    p.Card = "SN43"
    Console.WriteLine($"Recycle: {p.Recycle(r)}")
  End Sub
End Module
