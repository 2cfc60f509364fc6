Imports System.Runtime.InteropServices
Imports System.ComponentModel
''' <summary>
''' A report parameter
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("2CE6D5D4-E30C-4700-B1D9-53BF3CC48504")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<System.CLSCompliant(False)>
Public Interface IRptParameter

    ''' <summary>
    ''' The report name to which this parameter belongs
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property ReportName() As String

    ''' <summary>
    ''' Base name. Together with ReportName, it is the pair GetParameterByName and SetParameter use
    ''' to find this parameter.
    ''' </summary>
    ReadOnly Property Name() As String

    ''' <summary>
    ''' The original value as programmed, without multiple parameter attachment.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property OriginalValue() As Object

    ''' <summary>
    ''' Gets the value that is currently set, or if not set, the default value.
    ''' </summary>
    ReadOnly Property Value() As Object

    ''' <summary>
    ''' A type name as a String, not a .NET or ADO type object.
    ''' </summary>
    ReadOnly Property ValueType As String

    ''' <summary>
    ''' Gets the list of default values if the report offers a list of values for parameter selection; otherwise, returns Nothing
    ''' </summary>
    ReadOnly Property DefaultValues() As Object

    ''' <summary>
    ''' Sets the value of the parameter
    ''' </summary>
    ''' <remarks></remarks>
    Sub Let_Value(ByVal Value As Object)

    ''' <summary>
    ''' Sets the value to the original value as programmed, before multiple parameter attachment
    ''' </summary>
    ''' <remarks></remarks>
    Sub Reset()
End Interface
