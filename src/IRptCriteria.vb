Imports System.Runtime.InteropServices
Imports System.ComponentModel
''' <summary>
''' Report Criteria
''' These may include regular criterion (Field/relation/value1/value2) or SQL fragments (free text)
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("31F6FFBF-A160-4CA7-AD85-612E7966644F")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<System.CLSCompliant(False)>
Public Interface IRptCriteria

    ''' <summary>
    ''' Adds a criterion item
    ''' </summary>
    ''' <param name="Key"></param>
    ''' <param name="Relation"></param>
    ''' <param name="Value1"></param>
    ''' <param name="Value2"></param>
    ''' <remarks></remarks>
    Sub Add(ByVal Key As String, ByVal Relation As String, Optional ByVal Value1 As Object = Nothing, Optional ByVal Value2 As Object = Nothing)

    ''' <summary>
    ''' Adds a criterion object
    ''' </summary>
    ''' <remarks></remarks>
    Sub AddCriterion(ByVal Criterion As IRptCriterion)

    ''' <summary>
    ''' remove a criterion item
    ''' </summary>
    ''' <param name="Criterion">The object to remove</param>
    ''' <remarks></remarks>
    Sub Remove(ByVal Criterion As IRptCriterion)

    ''' <summary>
    ''' Removes a criterion item by index
    ''' </summary>
    ''' <param name="Index">The 0-based index of the item to remove</param>
    ''' <remarks></remarks>
    Sub RemoveAt(ByVal Index As Integer)
    ''' <summary>
    ''' Removes every criterion, both field-based entries and free-text SQL fragments.
    ''' </summary>
    Sub RemoveAll()

    ''' <summary>
    ''' Determines if a given field has a criterion
    ''' </summary>
    ''' <param name="Key">A field name</param>
    ''' <returns>True if the criterion exists</returns>
    ''' <remarks></remarks>
    Function Exists(ByVal Key As String) As Boolean

    ''' <summary>
    ''' Gets the number of criteria
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property Count() As Integer

    ''' <summary>
    ''' Index is Object, so the same member can be passed a 0-based number or a field-name string,
    ''' matching RemoveAt and Exists.
    ''' </summary>
    Default ReadOnly Property Item(ByVal Index As Object) As IRptCriterion

    ''' <summary>
    ''' Creates a copy of the criteria
    ''' </summary>
    ''' <returns>A copy of the object</returns>
    ''' <remarks></remarks>
    Function Clone() As IRptCriteria

End Interface
