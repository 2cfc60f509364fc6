' Declares, under COMInteropClasses, a read-only description of a currency's number format
' (grouping, separators, decimals and validity) together with FormatAmount, whose CurrencySymbol
' defaults to an empty string.
#If COMInteropClasses
Imports System.Runtime.InteropServices
<Guid("58BA89CB-5F2A-4446-974E-E5BF798DCE51")>
<ComVisible(True)>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface ICurFormatType


    ReadOnly Property AsString() As String
    ReadOnly Property Grouping() As Integer
    ReadOnly Property ThousandsSep() As String
    ReadOnly Property DecimalsSep() As String
    ReadOnly Property Decimals() As Integer
    ReadOnly Property InValid() As Boolean

    Function FormatAmount(CurrencyAmount As Object, Optional CurrencySymbol As String = "") As String
End Interface
#End If
