' Declares a COM contract for sending mail. It exposes read-only server, port, credential and TLS
' settings, a Send that takes an IEmailMessage, and Close.
Imports System.Runtime.InteropServices

<ComVisible(True)>
<System.Runtime.InteropServices.Guid("54A61138-6E19-42C8-B5BE-CAA93D892F20")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface ISMTP

    ReadOnly Property SMTPServer() As String
    ReadOnly Property SMTPPort() As Integer
    ReadOnly Property UserName() As String
    ReadOnly Property Password() As String
    ReadOnly Property UseTLS() As Boolean

    ''' <summary>
    ''' Sends the given email message
    ''' </summary>
    ''' <remarks></remarks>
    Sub Send(ByVal Message As IEmailMessage)

    Sub Close()
End Interface
