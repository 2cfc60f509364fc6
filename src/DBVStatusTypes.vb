''' <summary>
''' COM-visible enumeration with a fixed Guid whose single value, None, is zero.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True), System.Runtime.InteropServices.Guid("53108DE0-7F9E-40A3-9D7D-CEC7EADCD128")>
Public Enum DBVStatusTypes
    None = 0
End Enum
