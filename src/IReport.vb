Imports System.Runtime.InteropServices
Imports System.ComponentModel
''' <summary>
''' Encapsulates a Crystal Report
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("B6AA9857-353F-4613-9D38-57A6A3C8D6F0")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<System.CLSCompliant(False)>
Public Interface IReport

    ''' <summary>
    ''' Undoes any current printer settings of the report and reloads default properties
    ''' </summary>
    ''' <remarks></remarks>
    Sub DiscardSavedData()

    ''' <summary>
    ''' Preps the report for viewing on screen.  All parameters with missing values must be populated before preparing for preview.
    ''' </summary>
    ''' <remarks></remarks>
    Sub PrepareForPreview()

    ''' <summary>
    ''' Prints the report.  Printer must be set and parameters must be set before printing.
    ''' </summary>
    ''' <remarks></remarks>
    Sub PrintReport()

    ''' <summary>
    ''' Exports the report to a PDF file
    ''' </summary>
    ''' <param name="ExportFilepath">The full path of the file to be created</param>
    ''' <param name="ClearData">Indicates whether to clear data before exporting.</param>
    ''' <remarks></remarks>
    Sub ExportToPDF(ByVal ExportFilepath As String, Optional ByVal ClearData As Boolean = True)

    ''' <summary>
    ''' Settings for the report
    ''' </summary>
    ''' <value>Read-only</value>
    ''' <remarks></remarks>
    ReadOnly Property ReportSettings() As IReportSettings

    ''' <summary>
    ''' Gets the CrystalReport object encapsulated by this report object.
    ''' </summary>
    ''' <value>Read-only</value>
    ''' <returns>CrystalDecisions.CrystalReports.Engine.ReportDocument object</returns>
    ''' <remarks></remarks>
    ReadOnly Property CrystalReport() As Object

    ''' <summary>
    ''' Date, not Object, so it cannot carry Nothing the way Object-typed dates elsewhere can.
    ''' </summary>
    Property AsOfDate() As Date

    ''' <summary>
    ''' Gets or sets the criteria for the report
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>Suggested approach is to copy the this value from a report's criteria and apply it to another</remarks>
    Property Criteria() As IRptCriteria

    ''' <summary>
    ''' Gets and sets a selection formula
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>This property is now deprecated.  Please use the Criteria property.</remarks>
    Property SelectionFormula() As String

    '''<summary>
    ''' Gets a list of selection criteria to be populated by the user.  If the UseExistingValues arg is passed as True, an existing value will be made available where possible.  If the item is a parameter, any parameter value will be reported.
    ''' If not specified, Required will be set based on whether the report is set to require a selection formula and to always prompt.  A Default value will be used if UseDefaults is True.  A blank value will be passed if MissingValuesOnly is not set to True.  If True, only missing values will be returned and no defaults or parameter values will be passed into the arg.
    ''' Note that even when a report is set to require a selection formula (because it may take a long time or use a database where one is required), many reports do not actually specify a required selection field.</summary>
    Function GetSelectionCriteria(ByVal UseExistingValues As Boolean, ByVal MissingValuesOnly As Boolean, ByVal UseDefaults As Boolean) As IRptSelectionCriterion()

    ''' <summary>
    ''' ReportName plus Name identify the parameter, the same pair GetParameterByName takes. Value
    ''' is Object to pass any Variant.
    ''' </summary>
    Sub SetParameter(ByVal ReportName As String, ByVal Name As String, ByVal Value As Object)

    ''' <summary>
    ''' GetParameter is 0-based, so with a count of 3 the valid indexes are 0, 1 and 2.
    ''' </summary>
    Function GetParameterCount() As Integer

    ''' <summary>
    ''' Gets the n-th CrystalReport parameter
    ''' </summary>
    ''' <param name="Index">0-based. If Index > GetParameterCount(), a blank parameter object is returned.</param>
    ''' <returns>A parameter object</returns>
    ''' <remarks></remarks>
    Function GetParameter(ByVal Index As Integer) As IRptParameter

    ''' <summary>
    ''' Gets a parameter by name
    ''' </summary>
    ''' <param name="ReportName">The report name of the parameter</param>
    ''' <param name="Name">The base name of the parameter</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function GetParameterByName(ByVal ReportName As String, ByVal Name As String) As IRptParameter

    ''' <summary>
    ''' GetTableFields takes an index into the array returned here.
    ''' </summary>
    Function GetTables() As IRptTable()
    Function GetTableFields(ByVal TableIndex As Integer) As IRptTableField()

    ''' <summary>
    ''' Should be False before PrepareForPreview, which requires all missing parameter values to be
    ''' filled.
    ''' </summary>
    Function HasMissingParameterValues() As Boolean
    Sub ResetParameters()

    ''' <summary>
    ''' Read-only here; IReportSettings.PaperSize is the settable counterpart.
    ''' </summary>
    ReadOnly Property PaperSize() As Integer

    ''' <summary>
    ''' Call when finished with the report; CrystalReport exposes the underlying document until
    ''' then.
    ''' </summary>
    Sub Close()

    ''' <summary>
    ''' Read-only here. Orientation is set through IReportSettings.Landscape and Portrait.
    ''' </summary>
    ReadOnly Property Landscape() As Boolean
    ReadOnly Property Portrait() As Boolean
End Interface
