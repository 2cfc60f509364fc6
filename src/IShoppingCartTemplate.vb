' Declares the COM contract for a shopping cart data template. It transforms input XML per
' subdocument, checks XPaths, and holds source settings, options and connection credentials. It
' also manages from/to code conversions keyed by subdocument, destination and from-value. Update
' and SetSource take a session.
Imports System.Runtime.InteropServices

<ComVisible(True)>
<Guid("93E296BD-8A4A-4FF9-AE47-7B5664F9402A")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<CLSCompliant(False)>
Public Interface IShoppingCartTemplate
    Function Transform(SubdocumentID As String, InputXml As String) As String
    ReadOnly Property GUIDTemplate As String
    ReadOnly Property DocumentID As String
    ReadOnly Property TemplateID As String
    Property Description As String
    Function ValidateXpaths(Subdocument As String) As String
    ''' <summary>
    ''' ResetSource and ResetSource2 take the same five flags, but one takes an ISession and the
    ''' other only an IUser.
    ''' </summary>
    Sub ResetSource(Session As ISession, ResetURL As Boolean, ResetXmlValues As Boolean, ResetOptions As Boolean, ResetMapping As Boolean, ResetConversions As Boolean)
    Sub ResetSource2(User As IUser, ResetURL As Boolean, ResetXmlValues As Boolean, ResetOptions As Boolean, ResetMapping As Boolean, ResetConversions As Boolean)
    Function CodesNeedToBeDownloaded(Connector As IShoppingCartConnector) As Boolean
    Sub AddCodeConversions(Connector As IShoppingCartConnector)
    Sub ClearCodeConversionFlags()
    Property Active As Boolean
    ReadOnly Property FileType As String
    Property Url As String
    Property Username As String
    Property Password As String
    Sub SetSource(Session As ISession, FileType As String)
    Sub Update(Session As ISession)
    Sub SetOption(OptionGroup As String, OptionName As String, Value As Object)
    Function GetOption(OptionGroup As String, OptionName As String) As String
    Function ConversionExists(SubdocumentID As String, Destination As String, FromValue As String) As Boolean
    Function GetConversionToValue(SubdocumentID As String, Destination As String, FromValue As String) As String
    ''' <summary>
    ''' A conversion is identified by the same three keys used by ConversionExists,
    ''' GetConversionToValue and RemoveConversion.
    ''' </summary>
    Sub SetConversion(SubdocumentID As String, Destination As String, FromValue As String, ToValue As String, Overwrite As Boolean)
    Sub RemoveConversion(SubdocumentID As String, Destination As String, FromValue As String)
End Interface
