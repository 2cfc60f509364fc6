Imports System.Runtime.InteropServices
Imports System.ComponentModel
''' <summary>
''' Criterion for the report
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("D66477F2-641A-4BFF-974D-C58DC13C1434")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<System.CLSCompliant(False)>
Public Interface IRptSelectionCriterion
    ''' <summary>
    ''' Values are read-only here and are changed through Let_Value1 and Let_Value2. Type, Required
    ''' and Parameter describe how the criterion is prompted.
    ''' </summary>
    Property Field() As String

    ''' <summary>
    ''' Relation
    ''' </summary>
    Property Relation() As String

    ''' <summary>
    ''' Criterion value
    ''' </summary>
    ReadOnly Property Value1() As Object
    ''' <summary>
    ''' Second value. Like Value1, it is changed only through Let_Value2.
    ''' </summary>
    ReadOnly Property Value2() As Object

    ''' <summary>
    ''' Type of field 'Date', 'Integer',  'Number', 'Currency', 'Boolean', 'String'
    ''' </summary>
    Property [Type]() As String                                   ' Type of field
    ''' <summary>
    ''' DB Field
    ''' </summary>
    Property DBField() As String

    ''' <summary>
    ''' Criterion required
    ''' </summary>
    Property Required() As Boolean
    ''' <summary>
    ''' Criterion parameter
    ''' </summary>
    Property Parameter() As Boolean                                    ' Uses a parameter
    ''' <summary>
    ''' Report name
    ''' </summary>
    Property ReportName() As String

    ''' <summary>
    ''' Changes the first value
    ''' </summary>
    ''' <param name="Value"></param>
    ''' <remarks></remarks>
    Sub Let_Value1(ByVal Value As Object)

    ''' <summary>
    ''' Changes the second value
    ''' </summary>
    ''' <param name="Value"></param>
    ''' <remarks></remarks>
    Sub Let_Value2(ByVal Value As Object)

End Interface
