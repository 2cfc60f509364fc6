Imports System.Runtime.InteropServices
''' <summary>
''' Count is a Function, not a property. IQuestion is read-only, so answers are written back through
''' SetValue using the same index passed to GetQuestion.
''' </summary>
<ComVisible(True)>
<Guid("0A39C898-F36D-409A-B67D-D2B7691A301C")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IQuestions
    ''' <summary>
    ''' Returns the count of questions in the collection
    ''' </summary>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Function Count() As Integer
    ''' <summary>
    ''' Gets the specified question
    ''' </summary>
    ''' <param name="Index">Question index</param>
    ''' <returns>Question object</returns>
    ''' <remarks></remarks>
    Function GetQuestion(ByVal Index As Integer) As IQuestion

    ''' <summary>
    ''' Sets the value of the specified question
    ''' </summary>
    ''' <param name="Index"></param>
    ''' <param name="Value"></param>
    ''' <remarks></remarks>
    Sub SetValue(ByVal Index As Integer, ByVal Value As String)
End Interface
