' Ranks message importance from None at 0 to Critical at 3, so higher values mean more severe.
Imports System.Runtime.InteropServices

<ComVisible(True), _
Guid("34E9B60B-268C-477C-BC70-96245113D5DE")> _
Public Enum MessagePriority
    None = 0
    Information = 1
    Warning = 2
    Critical = 3
End Enum
