' Lists the To, Cc and Bcc recipient kinds from 1. An unset variable holds 0, which matches none
' of them.
Imports System.Runtime.InteropServices

<ComVisible(True), _
Guid("BC8CEDAB-0776-45D3-87FA-647CA462ED79")> _
Public Enum MessageRecipientType
    rtTo = 1
    rtCc = 2
    rtBcc = 3
End Enum
