' Declares a COM session object that exposes its user, company, application, connection
' information and connections, and that is ended with Close.
Imports System.Runtime.InteropServices

<ComVisible(True)>
<Guid("CD773F4F-CE1A-464A-8630-FF44413450A8")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<CLSCompliant(False)>
Public Interface ISession
    Sub Close()
    ReadOnly Property User As IUser
    ReadOnly Property Company As ICompany
    ReadOnly Property Application As IApplication
    ReadOnly Property CompanyConnectionInformation As ICompanyConnectionInformation
    ReadOnly Property Connections As IConnections
End Interface
