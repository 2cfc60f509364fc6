Imports System.Runtime.InteropServices

''' <summary>
''' A recipient of an email message or collaboration message
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("9218B2F9-8B5F-4465-B545-4E7D449E0AC1")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IMessageRecipient

    ''' <summary>
    ''' Required. The name of the recipient as displayed to the user.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Property Name() As String

    ''' <summary>
    ''' Required. The email address of the recipient.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Property EmailAddress() As String

    ''' <summary>
    ''' Required. Type of recipient
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Property RecipientType() As MessageRecipientType

End Interface
