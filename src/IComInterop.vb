' Declares the factory surface through which COM clients obtain the library's objects; it exists
' only when the COMInteropClasses symbol is defined, and otherwise the whole interface drops out
' of the build. Nearly every member is a New... or Get... function that returns another COM
' interface. NewApplication1 and NewApplication2 need an IApplicationConfiguration built by one of
' the NewApplicationConfiguration functions, and many other factories take an ISession or IUser,
' so those objects must exist before the factories that use them are called. The interface also
' carries the UnhandledExceptionWasThrown event, GetLastException and the SetTestMode switch.
#If COMInteropClasses
Imports ADODB
Imports System.Runtime.InteropServices

''' <summary>
''' InterfaceIsIUnknown makes this a vtable-only interface: compiled clients bind to each member by
''' its slot position under the fixed IID in the Guid attribute, so inserting, removing or
''' reordering members shifts later slots and breaks existing clients.
''' </summary>
<CLSCompliant(False)>
<Guid("E3A6F660-5D4F-36A1-8D0F-F7508656AA98")>
<ComVisible(True)>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IComInterop
    ''' <summary>
    ''' COM does not carry overloads, so the configuration factories differ by a numeric suffix;
    ''' from 2 onward each adds one trailing parameter, so 4 is 3 plus EnableConnectionPooling and 6
    ''' is 5 plus AppPath, while 1 takes only JaltaLorPath.
    ''' </summary>
    Function NewApplicationConfiguration() As IApplicationConfiguration
    Function NewApplicationConfiguration1(JaltaLorPath As String) As IApplicationConfiguration
    Function NewApplicationConfiguration2(ApplicationName As String, ApplicationVersion As String) As IApplicationConfiguration
    Function NewApplicationConfiguration3(ApplicationName As String, ApplicationVersion As String, JaltaLorPath As String) As IApplicationConfiguration
    Function NewApplicationConfiguration4(ApplicationName As String, ApplicationVersion As String, JaltaLorPath As String, EnableConnectionPooling As Boolean) As IApplicationConfiguration
    Function NewApplicationConfiguration5(ApplicationName As String, ApplicationVersion As String, JaltaLorPath As String, EnableConnectionPooling As Boolean, CommandLine As String) As IApplicationConfiguration
    Function NewApplicationConfiguration6(ApplicationName As String, ApplicationVersion As String, JaltaLorPath As String, EnableConnectionPooling As Boolean, CommandLine As String, AppPath As String) As IApplicationConfiguration
    ''' <summary>
    ''' NewApplication2 differs from NewApplication1 only by the ENAllocApplicationLicense argument;
    ''' both need a configuration from one of the functions above.
    ''' </summary>
    Function NewApplication1(JaltaLorConfig As IApplicationConfiguration) As IApplication
    Function NewApplication2(JaltaLorConfig As IApplicationConfiguration, AllocateApplicationLicense As ENAllocApplicationLicense) As IApplication
    ''' <summary>
    ''' TemplateIDs, Ranges and Fields are ByRef arrays, which COM passes as SAFEARRAY pointers the
    ''' callee may replace; the numbered variants below take an ADODB order recordset, a single
    ''' template identifier or a template object instead.
    ''' </summary>
    Function NewWebShoppingCartSync(User As IUser, ByRef TemplateIDs As String(), ByRef Ranges As String(), ByRef Fields As String(), Reimport As Boolean) As IWebShoppingCartSync
    Function NewCommon() As ICommon
    Sub SetTestMode(Value As Boolean)
    Function NewWebShoppingCartSync2(User As IUser, TemplateID As String, OrdersRS As Recordset, RollbackOnWarnings As Boolean) As IWebShoppingCartSync
    Function NewWebShoppingCartSync3(User As IUser, TemplateID As String) As IWebShoppingCartSync
    Function NewWebShoppingCartSync4(User As IUser, Template As IShoppingCartTemplate) As IWebShoppingCartSync
    Function NewInventory() As IInventory
    Function NewPO() As IPO
    Function NewBackgroundInventoryPost(User As IUser) As IBackgroundProcess
    Function NewImpExpColumns(Session As ISession) As IImpExpColumns
    ''' <summary>
    ''' The three inventory import factories share one shape, an IImportDocument plus a WriteToDb
    ''' flag and a default transaction date; the product import factories further down take the same
    ''' first two arguments without the date.
    ''' </summary>
    Function NewImportInventoryBalanceAdjustments(Import As IImportDocument, WriteToDb As Boolean, DefaultTransactionDate As Date) As IImport
    Function NewImportInventoryReceipts(Import As IImportDocument, WriteToDb As Boolean, DefaultTransactionDate As Date) As IImport
    Function NewImportInventoryTransfers(Import As IImportDocument, WriteToDb As Boolean, DefaultTransactionDate As Date) As IImport
    ''' <summary>
    ''' NewImportDocument needs an IImportMapping, which NewImportMapping builds from a session, so
    ''' the mapping is created before the document.
    ''' </summary>
    Function NewImportDocument(Session As ISession, Mapping As IImportMapping) As IImportDocument
    Function NewImportMapping(Session As ISession) As IImportMapping
    Function NewImportSourceFile() As IImportSourceFile
    Function NewCustomer(Session As ISession) As ICustomer
    Function NewSalesOrder(Session As ISession) As ISalesOrder
    Function NewIntacct(Session As ISession) As IIntacct
    ''' <summary>
    ''' The second variant adds credentials and identifiers beside the session, and the NoSession
    ''' variant takes an IApplicationConfiguration in place of a session.
    ''' </summary>
    Function NewIntacct2(UserID As String, Password As String, CompanyID As String, EntityID As String, Session As ISession) As IIntacct
    Function NewIntacctNoSession(UserID As String, Password As String, CompanyID As String, EntityID As String, JaltaLorConfig As IApplicationConfiguration) As IIntacct
    Function NewInventoryLotSerials1(Session As ISession) As IInventoryLotSerials
    Function NewInventoryLotSerials2(Session As ISession, LotSerialRecords As Recordset) As IInventoryLotSerials
    Function NewInventorySession(Session As ISession, InvSessionRS As Recordset, InvTransactionRS As Recordset, InvDetailRS As Recordset, InvComponentsRS As Recordset) As IInventorySession
    ''' <summary>
    ''' Optional parameters become COM optional arguments with these defaults, so callers may omit
    ''' RecordsetUtilities and rsPayment; RecordsetUtilities is typed Object here but
    ''' IRecordsetUtilities in NewShoppingCartTemplate3 and NewImportRecord.
    ''' </summary>
    Function NewSalesOrder2(Session As ISession, rsOrder As Recordset, rsOrderDetail As Recordset, rsOrderDetailLot As Recordset, Optional RecordsetUtilities As Object = Nothing, Optional rsPayment As Recordset = Nothing) As ISalesOrder
    Function NewSalesOrderTimeFromIssue(Session As ISession, GUIDIssue As String) As ISalesOrder
    Function NewSalesOrderMaterialsFromIssue(Session As ISession, GUIDIssue As String) As ISalesOrder
    Function NewSalesOrderTimeFromIssue2(Session As ISession, GUIDIssue As String, Details As Recordset) As ISalesOrder
    Function NewSalesOrderMaterialsFromIssue2(Session As ISession, GUIDIssue As String, Details As Recordset) As ISalesOrder
    ''' <summary>
    ''' ByGUID defaults to True when the caller omits it.
    ''' </summary>
    Function NewSalesOrder3(Session As ISession, OrderPK As String, Optional ByGUID As Boolean = True) As ISalesOrder
    Function NewAddressBase(User As IUser) As IAddressBase
    Function NewPOShipToAddress(User As IUser) As IAddressBase
    Function NewSoldToAddress(User As IUser) As IAddressBase
    Function NewShipToAddress(User As IUser) As IAddressBase
    Function NewIssueAddress(User As IUser) As IAddressBase
    Function NewOverridableIssueAddress(User As IUser) As IAddressBase
    Function NewSMTP(SMTPServer As String, SMTPPort As Integer, UserName As String, Password As String, UseTLS As Boolean) As ISMTP
    Function NewAttachmentsModel() As IAttachmentsModel
    Function NewDBVerify(ApplicationConfig As IApplicationConfiguration) As IDBVerify
    Function NewProcessCreditCard(Session As ISession, CCProcessor As ENCCProcessor, CCTestMode As Boolean) As IProcessCreditCard
    ''' <summary>
    ''' DataPathInConfig is ByRef so the callee can hand a second result back beside the returned
    ''' path.
    ''' </summary>
    Function GetLogParentPath(JaltaLorPath As String, ByRef DataPathInConfig As Boolean) As String

    ''' <summary>
    ''' IComInteropEvents declares a dispatch method with this event's name and parameter, which is
    ''' the shape COM event sinks bind to.
    ''' </summary>
    Event UnhandledExceptionWasThrown(Ex As Exception)
    Function NewMimeMessage(MessagePath As String) As IReadonlyEmailMessage
    ''' <summary>
    ''' IStorage is typed Object, so it crosses COM as a VARIANT whatever the caller passes.
    ''' </summary>
    Function NewOutlookMessage(IStorage As Object) As IReadonlyEmailMessage
    Function NewProductComponentTrackTraceSource(User As IUser, GUIDProduct As String) As Object
    Function NewImportProductAlt(Import As IImportDocument, WriteToDb As Boolean) As IImport
    Function NewImportProductClass(Import As IImportDocument, WriteToDb As Boolean) As IImport
    Function NewImportProductType(Import As IImportDocument, WriteToDb As Boolean) As IImport
    Function NewXPathParser(Xml As String) As IXPathParser
    Function NewStyleGen() As IStyleGen
    Function NewCmdBarUtil() As ICmdBarUtil
    Function GetLastException() As Exception
    Function NewOrderManagementBars(Session As ISession) As IDocumentManagementBars
    Function NewEmailMessage() As IEmailMessage
    Function NewAdhocFilter() As IAdhocFilter
    ''' <summary>
    ''' NewReport takes ready-made settings and criteria, while NewReport2 starts from a session and
    ''' report ID; NewReportSettings or NewReportSettingsByReportPath supply the IReportSettings and
    ''' NewRptCriteria the IRptCriteria that NewReport expects.
    ''' </summary>
    Function NewReport(Info As IReportSettings, Criteria As IRptCriteria) As IReport
    Function NewReport2(Session As ISession, ReportID As String, Criteria As IRptCriteria) As IReport
    Function NewReportSettings(Session As ISession, ReportID As String) As IReportSettings
    Function NewReportSettingsByReportPath(Session As ISession, ReportPath As String) As IReportSettings
    Function NewRptCriteria() As IRptCriteria
    Function NewRptCriterion() As IRptCriterion
    Function NewRptSelectionCriterion() As IRptSelectionCriterion
    Function NewShoppingCartTemplate(Session As ISession, TemplateID As String, DocumentID As String) As IShoppingCartTemplate
    Function NewShoppingCartTemplate2(Session As ISession, TemplateID As String) As IShoppingCartTemplate
    ''' <summary>
    ''' Takes the template's data as eleven ADODB recordsets plus an IRecordsetUtilities, where the
    ''' two variants above take only identifiers.
    ''' </summary>
    Function NewShoppingCartTemplate3(Session As ISession, ImportRS As Recordset, ImportSourceFileRS As Recordset, ImportSourceFieldsRS As Recordset, TemplateOptionsRS As Recordset, ImportMapRS As Recordset, ImportConversionRS As Recordset, NamespaceRS As Recordset, TableMapRS As Recordset, CodeConversionRS As Recordset, SkuRS As Recordset, ImpExpFileTypeRS As Recordset, RecordsetUtilities As IRecordsetUtilities) As IShoppingCartTemplate
    Function NewWorkOrderDataSet(Session As ISession) As IWorkOrderDataSet
    Function NewImportRecord(Optional RecordsetUtilities As IRecordsetUtilities = Nothing) As IImportRecord
    Function NewImportRecords() As IImportRecords
    Function NewImportProduct() As IImportProduct
    Function NewPicklist(Session As ISession, GUIDPicklist As String) As IPicklist
    Function NewExcelDataOnlyFormatOptionsWrapper() As IExcelDataOnlyFormatOptionsWrapper
    Function NewColumnSortList(Columns As String) As IColumnSortList
    Function NewBackgroundOrderChanges(User As IUser) As IBackgroundOrderChanges
    Function NewShippingWorkstationSync(User As IUser, Optional SignalControl As ISignalControl = Nothing) As IShippingWorkstationSync
    ''' <summary>
    ''' TempDirectory defaults to an empty string and Log to Nothing; NewDataExchangeLog returns the
    ''' same IDataExchangeLog type, which IConnectorState also exposes through its Log property.
    ''' </summary>
    Function NewConnectorState(Session As ISession, Template As IShoppingCartTemplate, Optional TempDirectory As String = "", Optional Log As IDataExchangeLog = Nothing) As IConnectorState


    Function NewDataExchangeLog() As IDataExchangeLog

End Interface
#End If
