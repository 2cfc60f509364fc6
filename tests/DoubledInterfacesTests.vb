Public Class DoubledInterfacesTests
    ''' <summary>
    ''' Each doubled interface is one interface: the Guid it keeps, and the part carrying that Guid first in slot order.
    ''' </summary>
    <Fact>
    Public Sub MergedInterfacesKeepTheirGuidAndSlotOrder()
        Assert.Equal(New Guid("CDA642EE-1BD7-48D9-8CFA-6241A89B1D5C"), GetType(ISignalControl).GUID)
        Assert.Equal({"SuspendCount", "LastSuspendQuery", "Suspend", "Signal"}, SlotOrder(GetType(ISignalControl)))

        Assert.Equal(New Guid("1E770884-6A5E-4DAE-B3DE-E6E841085C6F"), GetType(IMessageAttachment).GUID)
        Assert.Equal({"Name", "FilePath", "Title"}, SlotOrder(GetType(IMessageAttachment)))
        Dim Obsolete = CType(Attribute.GetCustomAttribute(GetType(IMessageAttachment), GetType(ObsoleteAttribute)), ObsoleteAttribute)
        Assert.False(Obsolete.IsError)

        Assert.Equal(New Guid("43107385-C5E9-4DBD-96D3-2D4DF22CC78C"), GetType(IImportRecord).GUID)
        Assert.Equal({"OpenRecord", "rs", "Insert", "Update", "Value", "FieldNames", "Values", "Count"}, SlotOrder(GetType(IImportRecord)))
        Assert.True(GetType(IEnumerable).IsAssignableFrom(GetType(IImportRecord)))
    End Sub
End Class
