' Exposes a web shopping cart import to COM in a start-and-poll style. StartSync, StartValidation
' and StartGetSchema return no result, so callers read Running, ImportComplete, ProgressMessage,
' ProgressPercent and Exception to learn the outcome. Log entries are read by index, with
' LogRowCount giving how many there are. Locking takes the IUser doing the work. The namespace,
' XPath and source-value calls work from a schema file path and ADODB recordsets.
Imports ADODB

<System.Runtime.InteropServices.ComVisible(True)>
<System.Runtime.InteropServices.Guid("4475CB4F-FBF8-366D-AFA4-BD097D4ABF72")>
<System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)>
<System.CLSCompliant(False)>
Public Interface IWebShoppingCartSync

    Sub StartSync()
    Sub StartValidation()
    Sub StartGetSchema(OrdersXmlSchemaFilepath As String, CustomersXmlSchemaFilepath As String, _
                       OrderNumber As String, CustomerID As String)
    Sub CancelImport()

    Function GetXPaths(SubdocumentID As String, SchemaXmlFilepath As String, rsNamespaces As Recordset) As ArrayList
    Sub UpdateNamespaces(Session As ISession, SubdocumentID As String, SchemaXmlFilepath As String, _
                         rsNamespaces As Recordset)

    Sub UpdateSourceValues(Session As ISession, SubdocumentID As String, SchemaXmlFilepath As String, _
                           rsNamespaces As Recordset, rsSourceFields As Recordset)

    ReadOnly Property Running() As Boolean
    ReadOnly Property ImportComplete() As Boolean

    ReadOnly Property ProgressMessage() As String
    ReadOnly Property ProgressPercent() As Integer

    ReadOnly Property LogRowCount() As Integer

    ''' <summary>
    ''' Each value of one log row comes back through a ByRef argument, so one call fills all five.
    ''' </summary>
    Sub GetLogRow(RowIndex As Integer, ByRef Time As DateTime, ByRef Line As String, ByRef Note As String, _
                  ByRef [Type] As Integer, ByRef Ex As Exception)

    ''' <summary>
    ''' The holder's LogonID and Timestamp come back as ByRef strings and are not a return value.
    ''' </summary>
    Sub GetLockStatus(User As IUser, ByRef LogonID As String, ByRef Timestamp As String)
    Sub Lock(User As IUser)
    Sub Unlock(User As IUser)

    ReadOnly Property Exception() As Exception
    ReadOnly Property LogDirectory() As String

    ''' <summary>
    ''' Reads a single named column of a log row as Object, where GetLogRow returns every field at
    ''' once.
    ''' </summary>
    Function GetLogRowValue(RowIndex As Integer, ColumnName As String) As Object
    ''' <summary>
    ''' Uses the same ByRef LogonID and Timestamp outputs as GetLockStatus.
    ''' </summary>
    Sub LockIfUnlocked(User As IUser, ByRef LogonID As String, ByRef Timestamp As String)

    Property RecordsetUtilities() As IRecordsetUtilities

End Interface
