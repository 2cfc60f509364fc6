Imports System.Runtime.InteropServices

''' <summary>
''' FormatOptions is returned as Object, so callers get no typed access through it, and the Boolean
''' properties below are the typed members. The interface is IUnknown-only, so members keep their
''' declaration order as vtable slots.
''' </summary>
<ComVisible(True)> _
<Guid("8BEAD63B-6215-4457-A43B-1666B19E7ACA")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
<CLSCompliant(False)> _
Public Interface IExcelDataOnlyFormatOptionsWrapper

  ''' <summary>
  ''' Returns the current FormatOptions Object
  ''' </summary>
  Readonly Property FormatOptions() As Object


  ''' <summary>
  ''' Exports object formatting
  ''' </summary>
  Property ExportObjectFormatting As Boolean


  ''' <summary>
  ''' Exports images
  ''' </summary>
  Property ExportImages As Boolean


  ''' <summary>
  ''' Use worksheet functions for summaries
  ''' </summary>
  Property UseWorksheetFunctionsForSummaries As Boolean


  ''' <summary>
  ''' Maintain relative object position
  ''' </summary>
  Property MaintainRelativeObjectPosition As Boolean


  ''' <summary>
  ''' Maintains column alignment
  ''' </summary>
  Property MaintainColumnAlignment As Boolean


  ''' <summary>
  ''' Exports page headers and page footers
  ''' </summary>
  Property ExportPageHeaderAndPageFooter As Boolean


  ''' <summary>
  ''' Simplifies page headers
  ''' </summary>
  Property SimplifyPageHeaders As Boolean


  ''' <summary>
  ''' Shows group outlines
  ''' </summary>
  Property ShowGroupOutlines As Boolean

End Interface
