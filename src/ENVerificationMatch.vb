''' <summary>
''' COM-visible enum with its own Guid, holding the single value None, zero.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True), System.Runtime.InteropServices.Guid("E2099795-DED4-40E2-A310-2A20E11327EC")>
Public Enum ENVerificationMatch
    None = 0
End Enum
