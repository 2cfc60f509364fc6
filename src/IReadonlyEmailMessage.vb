Imports System.Runtime.InteropServices

''' <summary>
''' Readonly access to an email message
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("B6E16CBF-96C9-49A6-A6BC-C69FB5A23673")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IReadonlyEmailMessage

    ''' <summary>
    ''' Integer code, not an enum.
    ''' </summary>
    ReadOnly Property Importance() As Integer
    ''' <summary>
    ''' COM DATE carries no time zone, so the kind of the sent time does not cross the boundary.
    ''' </summary>
    ReadOnly Property DateSent() As DateTime
    ReadOnly Property Subject() As String

    ''' <summary>
    ''' From field. Should contain a name and a valid email address enclosed in angle brackets.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    ReadOnly Property FromLine() As String
    ''' <summary>
    ''' Plain strings rather than IMessageRecipient lists, following the FromLine format.
    ''' </summary>
    ReadOnly Property ToLine() As String
    ReadOnly Property CcLine() As String
    ReadOnly Property BccLine() As String
    ReadOnly Property Body() As String
End Interface
