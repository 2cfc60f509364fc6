Imports System.Runtime.InteropServices
Imports System.ComponentModel
''' <summary>
''' Report Tables
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("8F27227B-4361-4A39-9786-3CBB92873888")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<System.CLSCompliant(False)>
Public Interface IRptTable

    ''' <summary>
    ''' Name of table
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property Name() As String

End Interface
