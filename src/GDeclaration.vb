''' <summary>
''' Declarations shared by the device modules.
''' </summary>
Public Class GDeclaration
  ''' <summary>Status of a treated request.</summary>
  Public Enum ERequestStatus
    ''' <summary>Succeeded.</summary>
    Success
    ''' <summary>Failed.</summary>
    Failure
  End Enum
End Class
