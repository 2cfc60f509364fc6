' Declares the COM contract for a set of search terms. The terms can be turned into SQL filter and
' sort text for given columns, or applied directly to text to test, score or highlight matches.
Imports System.Runtime.InteropServices

<ComVisible(True)>
<Guid("08E27CFB-2C16-4D39-99F2-C9770D9B43C5")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<CLSCompliant(False)>
Public Interface ISearchTerms
    Function ToSql(Column As String) As String
    Function ToSort(Columns As String) As String
    Function Match(Text As String) As Boolean
    Function MatchScore(Text As String) As Object
    ''' <summary>
    ''' The array is passed ByRef, so COM marshals it as a SAFEARRAY pointer; MatchScoreArray2 takes
    ''' a two-dimensional array the same way.
    ''' </summary>
    Function MatchScoreArray(ByRef Text As String()) As Object
    Function MatchScoreArray2(ByRef Text As String(,)) As Object()
    Function HighlightXml(Text As String, IsPhoneNumber As Boolean, XmlHighlightBegin As String, XmlHighlightEnd As String) As String
End Interface
