Imports System.Runtime.InteropServices

''' <summary>
''' Attachments to outgoing email messages
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("1E770884-6A5E-4DAE-B3DE-E6E841085C6F")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Partial Public Interface IMessageAttachment

    ''' <summary>
    ''' Required. File name of attachment if this is an attachment to be sent with a message.
    ''' </summary>
    ''' <value></value>
    ''' <remarks>This property is ignored if this is a collaboration message</remarks>
    Property Name() As String

    ''' <summary>
    ''' Required. File path to attachment.
    ''' </summary>
    ''' <value></value>
    ''' <remarks>This property is ignored if this is a collaboration message</remarks>
    Property FilePath() As String

End Interface
