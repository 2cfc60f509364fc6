''' <summary>
''' COM-visible enum with its own Guid; None, valued zero, is its only member.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True), System.Runtime.InteropServices.Guid("02121CDA-413C-4D0E-9D21-AA75F4DA0E2E")>
Public Enum ENAllocApplicationLicense
    None = 0
End Enum
