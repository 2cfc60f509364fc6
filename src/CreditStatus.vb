''' <summary>
''' COM-visible enumeration with a fixed Guid; its only value is None, zero.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True), System.Runtime.InteropServices.Guid("9061AAA1-4D22-498B-B90E-2C0E4633BD53")>
Public Enum CreditStatus
    None = 0
End Enum
