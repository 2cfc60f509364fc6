Imports System.Runtime.InteropServices

''' <summary>
''' Readonly presentation of addresses
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("69F0AE63-B189-4584-B716-8A84CF6F8CC1")>
<System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)>
Public Interface IReadonlyAddress
    ''' <summary>
    ''' Freeform address line
    ''' </summary>
    ''' <remarks></remarks>
    ReadOnly Property Address1() As String
    ''' <summary>
    ''' Freeform address line
    ''' </summary>
    ''' <remarks></remarks>
    ReadOnly Property Address2() As String
    ''' <summary>
    ''' Freeform address line
    ''' </summary>
    ''' <remarks></remarks>
    ReadOnly Property Address3() As String
    ''' <summary>
    ''' Freeform address line
    ''' </summary>
    ''' <remarks></remarks>
    ReadOnly Property Address4() As String
    ''' <summary>
    ''' Unlike most interfaces here, this one is dual, so late-bound clients can call these
    ''' properties by name as well.
    ''' </summary>
    ReadOnly Property City() As String
    ReadOnly Property State() As String
    ReadOnly Property Zip() As String
    ReadOnly Property Country() As String

    ''' <summary>
    ''' Lets callers test for an absent address in one call instead of inspecting each line.
    ''' </summary>
    ReadOnly Property IsEmpty() As Boolean
End Interface
