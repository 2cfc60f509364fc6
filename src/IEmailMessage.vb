Imports System.Runtime.InteropServices

''' <summary>
''' Represents an email message.
''' </summary>
<ComVisible(True)> _
<Guid("D78F53BC-80A7-4D9E-9CB9-8F8DB05221B6")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
Public Interface IEmailMessage

	''' <summary>
	''' Returns the Priority number of the Email
	''' </summary>
	Property Importance() As Integer

	''' <summary>
	''' Holds or sets the email message subject
	''' </summary>
	Property MessageSubject As String

	''' <summary>
	''' Holds or sets the from address of the email. Must be a valid email, and must be a valid JaltaLor profile in ACCT
	''' </summary>
	Property FromAddress As String

	''' <summary>
	''' Holds or set the Email's body
	''' </summary>
	Property MessageText As String

	''' <summary>
	''' Adds a recipient to the email's collection of recepients
	''' </summary>
	Function AddRecipient(ByVal EmailAddress As String, Optional ByVal RecipientType As MessageRecipientType = MessageRecipientType.rtTo, Optional ByVal Name As String = "") As Integer

	''' <summary>
	''' Attaches a file to the email and appends it to the collection of attachments
	''' </summary>
	Function AttachFile(ByVal FilePath As String, Optional ByVal Name As String = "") As Integer


	''' <summary>
	''' Collection of recipients, which can be iterated through
	''' </summary>
	Default Readonly Property Recipient(ByVal Index As Integer) As IMessageRecipient

	''' <summary>
	''' Returns the number of recipients of the email message
	''' </summary>
	Readonly Property RecipientCount() As Integer

	''' <summary>
	''' Returns a string of recipients that are in the To type
	''' </summary>
	ReadOnly Property ToLine As String

	''' <summary>
	''' returns a string of recipients that are in the CC type
	''' </summary>
	ReadOnly Property CcLine As String

	''' <summary>
	''' Returns a string of recipients that are in the BCC Type
	''' </summary>
	ReadOnly Property BccLine As String

	''' <summary>
	''' Collection of Files attached to the email message
	''' </summary>
	Readonly Property Attachment(ByVal Index As Integer) As IMessageAttachment

	''' <summary>
	''' Returns the integer value of the number of attachments that the email has
	''' </summary>
	Readonly Property AttachmentCount() As Integer

End Interface
