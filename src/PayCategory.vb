' Classifies a payment as cash, check or credit card. PayNone is the zero default.
Imports System.Runtime.InteropServices

<ComVisible(True), _
Guid("F3BADEC2-DA14-4003-AA22-E5E6E886E7AC")> _
Public Enum PayCategory
    PayNone = 0
    PayCash = 1
    PayCheck = 2
    PayCreditCard = 3
End Enum
