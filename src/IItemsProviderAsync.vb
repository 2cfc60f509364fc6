' Declares an asynchronous source for virtualized lists. The Begin methods start a count or range
' fetch, and outcomes arrive later through the Loaded, LoadFailed or Exception events.
' ComVisible(False) keeps it off the COM surface.
Imports System.Runtime.InteropServices
''' <summary>
''' Interface for needed functionality for creating virtualized lists
''' </summary>
<ComVisible(False)>
Public Interface IItemsProviderAsync
    Sub BeginFetchCount()
    Sub BeginFetchRange(index As Integer, count As Integer)
    Sub Cancel()

    Event CountLoaded(ByVal Count As Integer)
    Event CountLoadFailed()
    Event RangeLoaded(ByVal index As Integer, ByVal Range As System.Collections.IList)
    Event RangeLoadFailed(ByVal index As Integer)

    Event Exception(ByVal ex As System.Exception)
End Interface
