' Declares, under the COMInteropClasses symbol, the COM-visible contracts for company settings,
' database connection details, open connections and a large set of shared helper routines.
' ICompany and ICompanyConnectionInformation point at each other: OpenCompany yields an ICompany,
' whose CompanyConnectionInformation property leads back to the connection details, and
' CompanyIniInfo adds per-company data source names and credentials. IConnections wraps ADODB
' connections with transaction and recordset calls. ICommon gathers helpers, many of which take an
' ISession or IUser as their first argument and report problems through a Boolean result or a
' ByRef Message string.
#If COMInteropClasses
Imports System.Runtime.InteropServices
Imports ADODB
''' <summary>
''' Every interface in this file is InterfaceIsIUnknown, so clients bind by slot order under the
''' fixed IID and member order is part of the contract.
''' </summary>
<CLSCompliant(False)>
<Guid("FC9A5086-EA08-4D32-96E4-6432A13EAF03")>
<ComVisible(True)>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface ICompany
    ReadOnly Property CompanyID() As String
    ''' <summary>
    ''' Refresh returns an ICompany, so a caller can chain further calls on its result.
    ''' </summary>
    Function Refresh() As ICompany
    ''' <summary>
    ''' GetOption returns a VARIANT to COM callers and takes an optional ReturnBoolean flag
    ''' defaulting to False; SetOption takes the value as a String, so a caller writing a number or
    ''' Boolean must convert it to text first.
    ''' </summary>
    Function GetOption(OptionGroup As String, OptionName As String, Optional ReturnBoolean As Boolean = False) As Object
    Sub SetOption(OptionGroup As String, OptionName As String, Value As String)
    ReadOnly Property GUIDHomeCurrency() As String
    Function CurrencyItem(CurrencyID As String) As ICurrencyType
    ReadOnly Property IsMulticurrencyEnabled() As Boolean
    ReadOnly Property HomeCurrency() As ICurrencyType
    ReadOnly Property CountryEdition() As String
    ReadOnly Property IsVAT() As Boolean
    ''' <summary>
    ''' The percentage crosses COM as a CURRENCY, a 64-bit integer scaled by 10,000, so four decimal
    ''' places survive: 8.25 travels as 82500, and a fifth decimal is rounded away.
    ''' </summary>
    Function GetSalesTaxPercent(TaxCategoryPK As String) As <MarshalAs(UnmanagedType.Currency)> Decimal
    Function GetPaymentMethodDescription(MethodOfPayment As Object) As String
    ReadOnly Property ReportDirectory() As String
    ''' <summary>
    ''' Length and LengthUnit are ByRef outputs the callee can set; Length is Object, so it travels
    ''' as a VARIANT, and the result comes back as a new String array.
    ''' </summary>
    Function SortLocations(GUIDWarehouse As String, GUIDWHLocations As String(), FixedCount As Integer, ByRef Length As Object, ByRef LengthUnit As String) As String()
    Function GetWorkFlowStatusFromGUIDOrderWorkFlowStatus(GUIDOrderWorkFlowStatus As Object) As String
    Function GetWarehouseCount() As Integer
    ReadOnly Property IsAdvancedPickingEnabled() As Boolean
    ReadOnly Property IsMultipleBinLocationsEnabled() As Boolean
    ''' <summary>
    ''' Each Default...WorkflowStatus property returns a String, and GetOrderWorkFlowStatuses takes
    ''' its status list as one String rather than an array.
    ''' </summary>
    ReadOnly Property DefaultCancelledWorkflowStatus() As String
    ReadOnly Property DefaultInvoicedWorkflowStatus() As String
    ReadOnly Property DefaultPickTicketPrintedWorkflowStatus() As String
    ReadOnly Property DefaultBackorderedWorkflowStatus() As String
    ReadOnly Property DefaultWorkflowStatus() As String
    ReadOnly Property DefaultRescheduledWorkflowStatus() As String
    ReadOnly Property DefaultBookedWorkflowStatus() As String
    ReadOnly Property DefaultPackListPrintedWorkflowStatus() As String
    Function GetOrderWorkFlowStatuses(WorkFlowStatusList As String) As ItbOrderWorkFlowStatus()
    ''' <summary>
    ''' This property and ICompanyConnectionInformation.OpenCompany let a caller move between the
    ''' company and its connection details in either direction.
    ''' </summary>
    ReadOnly Property CompanyConnectionInformation() As ICompanyConnectionInformation

End Interface

''' <summary>
''' The ACCT prefix offers ADODB, ADODB NoShape and ADO.NET connection strings, while the CYMA
''' prefix offers an ADODB string and a GL string for ADO.NET; OpenDBConnectionADODB and
''' OpenDBConnectionADODBNoShape return live ADODB Connection objects under the same two ADODB
''' variants.
''' </summary>
<CLSCompliant(False)>
<Guid("2EC5A6D6-978A-4E9A-B75B-6D0E66D28116")>
<ComVisible(True)>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface ICompanyConnectionInformation
    Function OpenCompany() As ICompany
    Function GetDbStatistics() As IDbStatistics
    Function GetACCTConnectionStringADODB() As String
    Function GetACCTConnectionStringADODBNoShape() As String
    Function GetACCTConnectionStringADODotNet() As String
    ReadOnly Property CompanyIniInfo() As ICompanyIniInfo
    Function GetCYMAConnectionStringADODB() As String
    Function GetCYMAGLConnectionStringADODotNet() As String
    Function OpenDBConnectionADODB() As Connection
    Function OpenDBConnectionADODBNoShape() As Connection
    ReadOnly Property CYMADataPath() As String

End Interface

''' <summary>
''' Unlike its neighbours this interface has no CLSCompliant(False) attribute and uses no ADODB
''' types; every member is read-only, so COM callers can read these settings but not change them
''' through it.
''' </summary>
<Guid("5909CD98-CC53-4ED9-8BC6-1F1E94E54230")>
<ComVisible(True)>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface ICompanyIniInfo
    ReadOnly Property CompanyID() As String
    ReadOnly Property CompanyDescription() As String
    ''' <summary>
    ''' Each data store appears twice, once as an IDatasource object and once as separate name,
    ''' database and credential strings.
    ''' </summary>
    ReadOnly Property JaltaLorDatasource() As IDatasource
    ReadOnly Property JaltaLorDatasourceName() As String
    ReadOnly Property JaltaLorDatabaseName() As String
    ReadOnly Property JaltaLorDatabaseUserID() As String
    ReadOnly Property JaltaLorDatabasePassword() As String
    ReadOnly Property CYMADatasource() As IDatasource
    ReadOnly Property CYMADatasourceName() As String
    ReadOnly Property CYMADatabase() As String
    ReadOnly Property CYMAPath() As String
    ReadOnly Property CYMAUserID() As String
    ReadOnly Property CYMAPassword() As String
    ReadOnly Property QBFile() As String

End Interface

''' <summary>
''' ConnectionADODB and ConnectionADODBWithShape expose two ADODB connections side by side, and
''' BeginTransaction returns an ITransaction while TransactionOpenCount can only be read.
''' </summary>
<CLSCompliant(False)>
<Guid("0405108B-6237-49B8-B219-1A2625491310")>
<ComVisible(True)>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IConnections
    Sub Close()
    Function BeginTransaction() As ITransaction
    ReadOnly Property ConnectionADODB() As Connection
    ReadOnly Property ConnectionADODBWithShape() As Connection
    ''' <summary>
    ''' Cmd is typed Object, so it arrives as a VARIANT; the cursor, location, lock and command
    ''' arguments are ADODB's own enums, so COM callers pass the standard ADO constants, and
    ''' DisconnectedSet defaults to False.
    ''' </summary>
    Function ReturnRS(Cmd As Object, CursorType As CursorTypeEnum, CursorLocation As CursorLocationEnum, LockType As LockTypeEnum, CommandType As CommandTypeEnum, Optional DisconnectedSet As Boolean = False) As Recordset
    ReadOnly Property TransactionOpenCount() As Integer
    Sub ExecuteADODotNetCommand(Sql As String)
    ''' <summary>
    ''' CopyTransaction takes a raw ADODB Connection as its destination rather than another
    ''' IConnections.
    ''' </summary>
    Sub CopyTransaction(DestinationCn As Connection)

End Interface

''' <summary>
''' ICommon has no property other than the read-only Edition; every other member is a function or
''' sub that receives all its inputs as arguments.
''' </summary>
<CLSCompliant(False)>
<Guid("502B7FAF-9E30-3EF6-A90D-5964E53664EA")>
<ComVisible(True)>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface ICommon
    Function SplitXPath(XPath As String) As String()
    ''' <summary>
    ''' Both SyncAsGUIDCustomer checks return a Boolean and take a ByRef Message; the same
    ''' result-plus-Message pattern recurs in EvaluateExpression, ReportSettings_LoadByReportID,
    ''' Report_LoadByReportSettings, XPathSearch and the SalesOrder_Create... members.
    ''' </summary>
    Function AllowChangeToSyncAsGUIDCustomer(Session As ISession, GUIDCustomer As String, SyncAsGUIDCustomer As String, OnlyCheckIfChanged As Boolean, ByRef Message As String) As Boolean
    Function IsValidSyncAsGUIDCustomerValue(Session As ISession, GUIDCustomer As String, SyncAsGUIDCustomer As String, ByRef Message As String) As Boolean
    ''' <summary>
    ''' GetProperty here and SetProperty further down address a member by its name string on an
    ''' arbitrary object passed as a VARIANT.
    ''' </summary>
    Function GetProperty(Obj As Object, PropertyName As String) As Object
    Function EvaluateExpression(ExpressionString As String, ByRef Message As String) As Object
    Function GetLastMethodCall(Ex As Exception) As String
    Function GetTypeFullName(o As Object) As String
    Function ValidateProductIDLength(ProductID As String) As Boolean
    Function GetKeys(Table As Hashtable) As ArrayList
    Function GenerateTemplateSummary(Session As ISession, TemplateID As String) As String
    ''' <summary>
    ''' TryParseDate follows the .NET Try pattern: a Boolean result with the parsed value handed
    ''' back through the ByRef Result.
    ''' </summary>
    Function TryParseDate(Value As String, Format As String, ByRef Result As Date) As Boolean
    Function FormatDate(Value As Date, Format As String) As String
    Function GetCYMAGLPath(CompanyID As String, CymaPath As String, CYMADataPath As String, ByRef GLCompanyID As String) As String
    Sub ReformatAcctIni(Filepath As String)
    Function GetExceptionInfo(Ex As Object) As IException
    ''' <summary>
    ''' These Object-typed members form a chain over a DataSet: GetDataTable takes a table name,
    ''' GetRowCount and GetDataRow step through its rows, and GetValue, GetValues and SetValue work
    ''' on a single row; GetValue also takes an optional OriginalValue flag defaulting to False.
    ''' </summary>
    Function GetDataTable(DataSet As Object, TableName As String) As Object
    Function GetRowCount(DataTable As Object) As Integer
    Function GetDataRow(DataTable As Object, I As Integer) As Object
    Function ContainsColumn(DataTableOrRow As Object, ColumnName As String) As Boolean
    Function GetValue(DataRow As Object, ColumnIndex As Object, Optional OriginalValue As Boolean = False) As Object
    Function GetValues(DataRow As Object) As Object()
    Sub SetValue(DataRow As Object, ColumnName As String, Value As Object)
    ''' <summary>
    ''' AddTaxToAmount and RemoveTaxFromAmount take and return Amount as Object, so the value
    ''' travels as a VARIANT in both directions.
    ''' </summary>
    Function AddTaxToAmount(Session As ISession, Amount As Object, TaxCode As String, TaxCodeIsGUID As Boolean) As Object
    Function RemoveTaxFromAmount(Session As ISession, Amount As Object, TaxCode As String, TaxCodeIsGUID As Boolean) As Object
    ReadOnly Property Edition() As String
    Function CalculateTax(Session As ISession, TaxCatPK As String, Freight As Boolean, RoundForSubtotal As Boolean, AmountIncludesTax As Boolean, Amount As Object) As Object
    Sub SubmitVoidedInvoice(Session As ISession, InvoiceNumber As String)
    Function IsAvalaraConfigured(Session As ISession) As Boolean
    Function IsAvalaraConfigured2(User As IUser) As Boolean
    Sub MsgLog(LogState As Object, Msg As String)
    Sub MsgLog2(Application As IApplication, CompanyID As String, LogonID As String, Msg As String)
    Function Address_IsSimilar(Original As IReadonlyAddress, Modified As IReadonlyAddress) As Boolean
    Sub Invoice_RecomputeTaxes(Session As ISession, GUIDInvoice As String)
    Function GenerateFriendlyName(ColumnName As String) As String
    Function TransformFriendlyName(ColumnName As String) As String
    ''' <summary>
    ''' LookupPrice2 repeats LookupPrice with an IUser in place of the ISession; numeric inputs such
    ''' as Quantity, Weight, Length and ExchangeRate are Object, so they travel as VARIANTs.
    ''' </summary>
    Function LookupPrice(Session As ISession, GUIDProduct As String, GUIDWarehouse As String, IDCust As String, ContractID As String, PriceDate As Object, PriceCode As String, PriceUnit As String, ProductPriceCategory As String, Quantity As Object, Weight As Object, Length As Object, DontUseListAsDefault As Boolean, ExchangeRate As Object) As IPriceInfo
    Function LookupPrice2(User As IUser, GUIDProduct As String, GUIDWarehouse As String, IDCust As String, ContractID As String, PriceDate As Object, PriceCode As String, PriceUnit As String, ProductPriceCategory As String, Quantity As Object, Weight As Object, Length As Object, DontUseListAsDefault As Boolean, ExchangeRate As Object) As IPriceInfo
    ''' <summary>
    ''' PriceList is ByRef, so the result comes back through it rather than as a return value.
    ''' </summary>
    Sub GetDisplayPriceList(User As IUser, GUIDProd As String, GUIDWarehouse As String, GUIDCust As String, ContID As String, IncludeAll As Boolean, PrCat As String, PrWeight As Object, PrLength As Object, PriceDate As Object, ExchangeRate As Object, ByRef PriceList As IPriceList)
    Function EncodeGUID(GUID As String) As String
    ''' <summary>
    ''' Both CaseInsensitive and SearchInQuotes default to False when omitted.
    ''' </summary>
    Function Substitute(Value As String, Substitutions As Hashtable, Optional CaseInsensitive As Boolean = False, Optional SearchInQuotes As Boolean = False) As String
    Sub OpenExcel(Obj As Object, Optional ExcludeColumns As String = "", Optional RecordsetUtilities As IRecordsetUtilities = Nothing)
    Function EscapeHTML(Str As String, Optional EscapeHi As Boolean = False) As String
    Function EscapeURL(Str As String) As String
    ''' <summary>
    ''' GetColumnType reports column types as ADODB DataTypeEnum values, and Index is typed Object
    ''' in both column members.
    ''' </summary>
    Function GetColumnCount(DataTable As Object) As Integer
    Function GetColumnName(DataTable As Object, Index As Object) As String
    Function GetColumnType(DataTable As Object, Index As Object) As DataTypeEnum
    Function ElapsedTimeFormat(Value As Object) As String
    Function SmartVault_Enabled(User As IUser) As Boolean
    Function SmartVault_Enable(User As IUser) As Boolean
    Function ParseSearchTerms(Text As String) As ISearchTerms
    Function NormalizeSpace(Value As String) As String
    Sub SalesOrder_UpdateBitFlag(Session As ISession, GUIDOrderList As String, FieldName As String, FieldValue As Boolean)
    Sub GetPhoneFaxEmail(Phone1 As String, Phone1Type As Integer, Phone2 As String, Phone2Type As Integer, Phone3 As String, Phone3Type As Integer, Phone4 As String, Phone4Type As Integer, ByRef Phone As String, ByRef FAX As String, ByRef EMail As String, Optional Formatted As Boolean = True)
    Function FormatCYMAPhone(p As String) As String
    ''' <summary>
    ''' ContactList_Create returns an ADODB Recordset of the same type the three ContactList_Add
    ''' members take as ContactRS; ContactIDLength defaults to 20.
    ''' </summary>
    Function ContactList_Create(Optional ContactIDLength As Integer = 20) As Recordset
    Sub ContactList_AddShipTo(ContactRS As Recordset, ShipToRS As Recordset, ShipToPK As String)
    Sub ContactList_AddCustomerContacts(ContactRS As Recordset, CustomerContactRS As Recordset)
    Sub ContactList_AddBillTo(ContactRS As Recordset, CustomerRS As Recordset, CustomerInfoRS As Recordset)
    ''' <summary>
    ''' The four period TryParse members take a Timestamp beside the text and hand back Short
    ''' outputs that default to 0 when omitted, whereas the IsoWeek members below use Integer for
    ''' years and weeks, so values passed between them must be widened or narrowed.
    ''' </summary>
    Function WeekTryParse(Timestamp As Date, Value As String, Optional ByRef Year As Short = 0, Optional ByRef Week As Short = 0) As Boolean
    Function MonthTryParse(Timestamp As Date, Value As String, Optional ByRef Year As Short = 0, Optional ByRef Month As Short = 0) As Boolean
    Function QuarterTryParse(Timestamp As Date, Value As String, Optional ByRef Year As Short = 0, Optional ByRef Quarter As Short = 0) As Boolean
    Function YearTryParse(Timestamp As Date, Value As String, Optional ByRef Year As Short = 0) As Boolean
    Function IsoWeek(Value As Date) As Integer
    Function IsoWeekYear(Value As Date) As Integer
    Function IsoWeeksInYear(Year As Integer) As Integer
    Function IsoWeekStart(Year As Integer, Week As Integer) As Date
    Function IsoWeekValueList(Year As Integer, Week As Integer) As String
    ''' <summary>
    ''' The Lookup_ members return SQL as strings; the data query takes StartRow and RowCount, and
    ''' Lookup_FilterClauseSql hands a sort order back through the ByRef SortOrder.
    ''' </summary>
    Function Lookup_GetDataSql(Query As String, Columns As String, Filter As String, Sort As String, StartRow As Integer, RowCount As Integer, IncludeCount As Boolean) As String
    Function Lookup_GetSummarySql(Query As String, Filter As String, Expressions As String) As String
    Function Lookup_GetCountSql(Query As String, Filter As String) As String
    Function Lookup_FilterClauseSql(Columns As String, SelText As String, IsDate As Boolean, PrependAnd As Boolean, PreSortOrder As String, PostSortOrder As String, ByRef SortOrder As String, BeginsWith As Boolean) As String
    ''' <summary>
    ''' Extra crosses COM as a CURRENCY with four decimal places, so an amount such as 12.34567
    ''' arrives as 12.3457.
    ''' </summary>
    Function GetCustomerCreditStatus(Session As ISession, IDCustomer As String, <MarshalAs(UnmanagedType.Currency)> Extra As Decimal, GUIDOrderToIgnore As String) As CreditStatus
    Function FormatApproximateAmount(Amount As Object, IsCurrency As Boolean) As String
    Sub TestNetError()
    Sub Report_VerifyDatabase(Session As ISession, ReportDirectory As String)
    Function ReportSettings_CheckLicense(Application As IApplication, PermissionGroup As String) As Boolean
    Function ReportSettings_GetModuleName(ReportModuleID As String) As String
    Function ReportSettings_LoadByReportID(Session As ISession, ReportID As String, ByRef Message As String) As IReportSettings
    Function Report_LoadByReportSettings(ReportInfo As IReportSettings, Criteria As IRptCriteria, ByRef Message As String) As IReport
    Function Report_GetReportFilepath(Company As ICompany, ReportFileName As String) As String
    Function PrettyPrintXML(Xml As String) As String
    ''' <summary>
    ''' Namespaces and Locations are two-dimensional arrays passed ByRef, so COM sees them as rank-2
    ''' SAFEARRAYs that the callee may replace.
    ''' </summary>
    Function XPathSearch(ByRef Namespaces As String(,), Xml As String, XPath As String, ByRef Locations As Integer(,), ByRef Message As String) As Boolean
    Function SalesOrder_CreateAssembly(User As IUser, OrderPK As String, PKIsGUID As Boolean, ByRef Message As String) As Integer
    ''' <summary>
    ''' Returns an Integer array, the same element type that SalesOrder_CleanRegNumbers and
    ''' SalesOrder_SummarizeRegNumbers take ByRef.
    ''' </summary>
    Function SalesOrder_CreateAssemblies(User As IUser, ByRef OrderPKs As String(), PKIsGUID As Boolean, ByRef Message As String) As Integer()
    Function SalesOrder_CreateConsolidatedAssembly(User As IUser, ByRef OrderPKs As String(), PKIsGUID As Boolean, ByRef Message As String) As Integer
    Function SalesOrder_CleanRegNumbers(ByRef Values As Integer()) As Integer()
    Function SalesOrder_SummarizeRegNumbers(ByRef Values As Integer()) As String
    Function RecordsetFilterParser_ToOrsOfAnds(FilterExpression As String) As String
    Function ArrayList_ElementIsEmpty(Value As ArrayList, Index As Integer) As Boolean
    Function Customer_GetAvailableCredits(Session As ISession, IDCustomer As String, GUIDOrder As String) As Recordset
    ''' <summary>
    ''' The amount returns as a CURRENCY, limited to four decimal places like GetSalesTaxPercent.
    ''' </summary>
    Function Customer_GetPendingCreditApplicationAmount(Session As ISession, GUIDOrder As String) As <MarshalAs(UnmanagedType.Currency)> Decimal
    ''' <summary>
    ''' Returns an Integer array alongside the ByRef Values, so the callee can both return a result
    ''' and replace the caller's array.
    ''' </summary>
    Function NaturalStringSort(ByRef Values As String()) As Integer()
    Function Picklist_CreatePicklists(Session As ISession, ByRef GUIDOrders As String(), Description As String) As IPicklist()
    Sub WarehouseLocations_Sort(ByRef Locations As Object)
    Sub SetProperty(Obj As Object, PropertyName As String, Value As Object)
    ''' <summary>
    ''' EncryptPassword and DecryptPassword both take and return String, so the encrypted form comes
    ''' back as text.
    ''' </summary>
    Function EncryptPassword(Password As String) As String
    Function DecryptPassword(EncryptedPassword As String) As String
    ''' <summary>
    ''' Picklist_MarkBeingPicked returns an Object and Picklist_RevertBeingPicked takes an Object
    ''' named Data, with no typed link between the two at the interface level.
    ''' </summary>
    Function Picklist_MarkBeingPicked(Session As ISession, Picklist As IPicklist, Order As ISalesOrder, PicklistIDs As String, SetPrinted As Boolean) As Object
    Sub Picklist_RevertBeingPicked(Session As ISession, Data As Object)
    Function Picklist_StatusIsInList(GUIDOrderWorkFlowStatus As String, StatusList As String) As Boolean
    Function Picklist_CreateAndUpdatePicklists(Session As ISession, ByRef GUIDOrders As String(), Description As String, GroupPicklists As Boolean) As IPicklist()
    Sub SalesOrder_UpdateOrderWorkFlowStatus(Session As ISession, NewGUIDOrderWorkFlowStatus As String, GUIDOrder As String)
    Sub Picklist_MarkPackaging(Session As ISession, PicklistIDs As String)
    ''' <summary>
    ''' ZipFolders, ZipFiles and ZipFile share OutFile, ZipFolder and AddToZip and report through a
    ''' Boolean, differing only in whether they take an array of folders, an array of files or one
    ''' file.
    ''' </summary>
    Function ZipFolders(ByRef InFolders As String(), OutFile As String, ZipFolder As String, AddToZip As Boolean) As Boolean
    Function ZipFiles(ByRef InFiles As String(), OutFile As String, ZipFolder As String, AddToZip As Boolean) As Boolean
    Function ZipFile(InFile As String, OutFile As String, ZipFolder As String, AddToZip As Boolean) As Boolean
    Function UnZipFile(ZipName As String, OutDir As String) As Boolean
    Function ListZip(ZipName As String) As String()
    Sub RemoveDirectoryTreeInTemp(Path As String, Recursive As Boolean)
    Function GetTempFileNameWithThisExtension(Ext As String) As String
    Function ReadAllBytesFromFile(Filename As String) As Byte()
    Function MultiplySignificant(Multiplier As Object, Multiplicand As Object) As Object
    Function SignificantDigits(Number As Object) As Integer


End Interface
#End If
