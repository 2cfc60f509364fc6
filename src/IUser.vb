' Defines the COM contract for a logged-on user. A caller can open a session, reach the company
' and its connection details, check permissions, read and write options, and read profile and
' salesperson fields. Refresh returns an IUser, so a caller can go on with the returned object.
Imports ADODB

<System.Runtime.InteropServices.ComVisible(True)>
<System.Runtime.InteropServices.Guid("52889B8A-A83D-4011-B4D9-88BA34296D00")>
<System.CLSCompliant(False)>
<System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IUser
    ''' <summary>
    ''' A caller that omits the argument gets a ConnectionTimeout of 15.
    ''' </summary>
    Function OpenSession(Optional ConnectionTimeout As Integer = 15) As ISession
    Sub Close()
    Function Refresh() As IUser
    ReadOnly Property CompanyConnectionInformation() As ICompanyConnectionInformation
    ReadOnly Property Company() As ICompany
    ''' <summary>
    ''' A permission is found by a group and name pair, and its value comes back as a string.
    ''' </summary>
    Function GetAccessPermission(PermissionGroup As String, Permission As String) As String
    Function GetOptionStr(OptionName As String) As String
    Function GetOptionBool(OptionName As String) As Boolean
    ''' <summary>
    ''' Value is typed Object so that any option type can be passed. GetOptionStr and GetOptionBool
    ''' are the readers.
    ''' </summary>
    Sub SetOption(OptionName As String, Value As Object)

    ReadOnly Property CompanyID As String
    ReadOnly Property LogonID As String
    ReadOnly Property Application As IApplication
    ReadOnly Property GUIDAccess As String
    ReadOnly Property SalespersonPK As String
    ReadOnly Property RestrictBySalesperson As Boolean
    ReadOnly Property FullName As String
    ReadOnly Property SalespersonID As String
    ReadOnly Property SalespersonName As String
    ReadOnly Property Email As String

End Interface
