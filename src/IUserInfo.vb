' Describes one logged-on user entry as read-only data for COM callers: the licence flag, company,
' logon ID, machine, logon time and user number.
Imports System.Runtime.CompilerServices

<Global.System.Runtime.InteropServices.ComVisible(True)>
<Global.System.Runtime.InteropServices.Guid("D6704FAB-7765-4C51-BE89-D3D332D0E24C")>
<Global.System.Runtime.InteropServices.InterfaceType(Global.System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)> _
Public Interface IUserInfo
    ReadOnly Property Licensed() As Boolean
    ReadOnly Property CompanyID() As String
    ReadOnly Property LogonID() As String
    ReadOnly Property MachineName() As String
    ReadOnly Property LogonTime() As DateTime
    ReadOnly Property UserNumber() As Integer
End Interface
