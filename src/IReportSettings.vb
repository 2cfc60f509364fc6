Imports System.Runtime.InteropServices
Imports System.ComponentModel
''' <summary>Settings for a report</summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("2F7740C7-7D8C-4C9B-AFE3-6F76A49835C1")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<System.CLSCompliant(False)>
Public Interface IReportSettings

    ''' <summary>
    ''' The session to which this belongs
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property Session() As ISession

    ''' <summary>
    ''' The name of the printer driver used, which may not be the same as the device driver name.
    ''' </summary>
    ''' <remarks></remarks>
    Property DriverName() As String

    ''' <summary>
    ''' The device name of the printer, which may not be the same as the driver name.
    ''' </summary>
    ''' <remarks></remarks>
    Property PrinterName() As String

    ''' <summary>
    ''' The port name.
    ''' </summary>
    ''' <remarks></remarks>
    Property PortName() As String

    ''' <summary>
    ''' The paper size code.
    ''' </summary>
    ''' <remarks></remarks>
    Property PaperSize() As Integer

    ''' <summary>
    ''' The public name of the report, if it is set.
    ''' </summary>
    ''' <remarks></remarks>
    Property ReportTitle() As String

    ''' <summary>
    ''' The name of the report relative to its report directory.
    ''' </summary>
    ReadOnly Property ReportID() As String

    ''' <summary>
    ''' The module to which this report belongs.
    ''' </summary>
    ReadOnly Property [Module]() As String

    ''' <summary>
    ''' The submodule to which this report belongs.
    ''' </summary>
    ReadOnly Property SubModule() As String

    ''' <summary>
    ''' Separate from Module and SubModule, which hold the module values themselves.
    ''' </summary>
    ReadOnly Property ModuleName() As String

    ''' <summary>
    ''' A string that identifies the document name.
    ''' </summary>
    ''' <remarks></remarks>
    ReadOnly Property DocumentType() As String

    ''' <summary>
    ''' Copies and Collate are settable, unlike the report identity properties above.
    ''' </summary>
    Property Copies() As Integer
    Property Collate() As Boolean

    ''' <summary>
    ''' The bin for paper used for this report.
    ''' </summary>
    ''' <remarks></remarks>
    Property PaperSource() As Integer

    ''' <summary>
    ''' Separate from PaperSource, which holds the bin used for this report.
    ''' </summary>
    Property DefaultSource() As Integer

    ''' <summary>
    ''' Integer code, not a Boolean, so more than two duplex modes can be expressed.
    ''' </summary>
    Property Duplex() As Integer

    ''' <summary>
    ''' Read-only. ReportID is the name relative to the report directory; these give the path and
    ''' file name.
    ''' </summary>
    ReadOnly Property ReportPath() As String
    ReadOnly Property ReportFilename() As String

    ''' <summary>
    ''' Read-only. They name what a user needs in order to run the report.
    ''' </summary>
    ReadOnly Property PermissionGroup() As String
    ReadOnly Property Permission() As String

    ''' <summary>
    ''' Returns a Boolean rather than raising, so callers must check the result.
    ''' </summary>
    Function CheckLicense() As Boolean

    ''' <summary>
    ''' Handle defaults to 0 and Report to Nothing, so callers may pass neither argument.
    ''' </summary>
    Function PrinterSetup(Optional ByVal Handle As Integer = 0, Optional ByVal Report As IReport = Nothing) As Boolean

    ''' <summary>
    ''' Checks to see if the current report file has been modified.
    ''' </summary>
    ''' <value>A Boolean - True if the .RPT file is modified, otherwise false.</value>
    ''' <remarks></remarks>
    ReadOnly Property FileModified() As Boolean


    ''' <summary>
    ''' Gets or sets the landscape paper orientation
    ''' </summary>
    ''' <remarks></remarks>
    Property Landscape() As Boolean

    ''' <summary>
    ''' Gets or sets the portrait paper orientation
    ''' </summary>
    Property Portrait() As Boolean

    ''' <summary>
    ''' If OLD CSV export method should be used
    ''' </summary>
    ''' <value>Read-only. Boolean</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property LegacyCSVExport() As Boolean

End Interface
