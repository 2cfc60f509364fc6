Imports System.Runtime.InteropServices
Imports System.ComponentModel
''' <summary>
''' One field of a report table, as returned by IReport.GetTableFields for a given table index.
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("3D4A3487-990E-4C5D-BFBA-DA06B9529205")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<System.CLSCompliant(False)>
Public Interface IRptTableField

    ''' <summary>
    ''' Name of the field
    ''' </summary>
    ReadOnly Property Name() As String

    ''' <summary>
    ''' Value type of field 
    ''' </summary>
    ReadOnly Property ValueType As String
End Interface
