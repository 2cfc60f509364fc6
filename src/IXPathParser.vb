''' <summary>
''' Declares a COM query surface that takes XPath strings. GetValue reads text, Exists tests for a
''' match and Count returns how many nodes match.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)>
<System.Runtime.InteropServices.Guid("3FFC941C-F18B-4C28-9FDA-3E8643DD0ED0")>
<System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IXPathParser
    Function GetValue(XPath As String) As String
    Function Exists(XPath As String) As Boolean
    Function Count(XPath As String) As Integer
End Interface
