' Declares, under COMInteropClasses, a read-only view of one currency: its identifiers, name and
' code, its ICurFormatType format, and ExchangeRate, AsOfDate and timestamps typed Object so they
' reach COM as VARIANTs.
#If COMInteropClasses
Imports System.Runtime.InteropServices
<Guid("0C5E04AD-6AD0-47A4-A072-01A6B8863B92")>
<ComVisible(True)>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface ICurrencyType

    ReadOnly Property GUIDCurrency() As String
    ReadOnly Property CurrencyListID() As String
    ReadOnly Property CurrencyName() As String
    ReadOnly Property IsActive() As Boolean
    ReadOnly Property CurrencyCode() As String

    ReadOnly Property CurrencyFormat() As ICurFormatType
    ReadOnly Property UserDefined() As Boolean
    ReadOnly Property ExchangeRate() As Object
    ReadOnly Property AsOfDate() As Object
    ReadOnly Property TimeCreated() As Object
    ReadOnly Property TimeModified() As Object


    ''' <summary>
    ''' Declaring ToString on the interface puts it in the COM vtable, so COM clients can call it
    ''' like any other member.
    ''' </summary>
    Function ToString() As String
End Interface
#End If
