''' <summary>
''' Declares a COM-visible work order data set keyed by product-warehouse GUID strings. Rows and
''' work order references are fetched one GUID at a time, and Update and Resync act on the whole
''' set. Table, GetDataRow and the reference result are typed Object for late-bound COM callers.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)>
<System.Runtime.InteropServices.Guid("3FD80991-FB8E-4DCE-9596-42DFC6D6EE57")>
<System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)>
<System.CLSCompliant(False)>
Public Interface IWorkOrderDataSet
    ReadOnly Property Table() As Object
    Sub GetWorkOrderReferences(GUIDProductWarehouse As String, ByRef Result As Object)
    Function GetDataRow(GUIDProductWarehouse As String) As Object
    Sub Update()
    ''' <summary>
    ''' Returns an Integer and also hands back a message and an Include array through ByRef
    ''' arguments.
    ''' </summary>
    Function CreateAssemblySession(ByRef Message As String, ByRef Include() As Boolean) As Integer
    Function Find(LookFor As String) As String()
    Function BelowSuggestedQtyCount() As Integer
    Function CheckedWarningCount() As Integer
    Sub Resync()
    Property IncludeAllActiveAssemblies() As Boolean
End Interface
