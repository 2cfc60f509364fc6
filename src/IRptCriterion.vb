' Declares one report criterion as a field, a relation and up to two Object values.
Imports System.Runtime.InteropServices
''' <summary>
''' A single criterion of the report criteria
''' </summary>
<ComVisible(True)>
<Guid("72391E1C-D12D-45D9-805F-E0BF7F0FBCE2")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<System.CLSCompliant(False)>
Public Interface IRptCriterion
    Property Field() As String

    Property Relation() As String

    Property Value1() As Object

    ''' <summary>
    ''' Value1 and Value2 each have both a writable property and a Set method.
    ''' </summary>
    Sub SetValue1(ByVal Value As Object)

    Property Value2() As Object

    Sub SetValue2(ByVal Value As Object)
End Interface
