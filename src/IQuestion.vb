Imports System.Runtime.InteropServices

''' <summary>
''' A single question for a checklist step
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("2987DD41-E2B4-4345-8D4F-8CAD5EA4F951")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IQuestion
    '''<summary>Unique ID of the question</summary>
    ReadOnly Property ID() As String
    ''' <summary>Description of the question</summary>
    ReadOnly Property Description() As String
    ''' <summary>
    ''' Bracketed because Type is a VB keyword.
    ''' </summary>
    ReadOnly Property [Type]() As String
    ''' <summary>
    ''' All members are read-only; a question's value is changed only through IQuestions.SetValue.
    ''' </summary>
    ReadOnly Property DefaultValue() As String
    ''' <summary>Value of the question</summary>
    ReadOnly Property Value() As String
    ''' <summary>Tag field used by some checklists</summary>
    ReadOnly Property Tag() As String
End Interface
