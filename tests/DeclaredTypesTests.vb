''' <summary>
''' Checks assembly-wide that no two exported Guid-attributed types share a Guid, and that contracts
''' fit together: ShipToAddress is accepted by Address_IsSimilar, and RollbackOnWarnings on the
''' inventory post defaults to False.
''' </summary>
Public Class DeclaredTypesTests
    <Fact>
    Public Sub NoTwoTypesShareAGuid()
        Dim Guids = GetType(ISession).Assembly.GetExportedTypes().
            Where(Function(t) Attribute.IsDefined(t, GetType(GuidAttribute))).
            Select(Function(t) t.GUID)
        ' Grouping keeps only repeated Guids, so a failure lists every duplicated one.
        Assert.Empty(Guids.GroupBy(Function(g) g).Where(Function(g) g.Count() > 1).Select(Function(g) g.Key))
    End Sub

    <Fact>
    Public Sub JoinedTypesServeTheirCallers()
        Dim ShipTo = GetType(ISalesOrder).GetProperty("ShipToAddress").PropertyType
        Assert.True(Parameter(GetType(ICommon), "Address_IsSimilar", "Original").ParameterType.IsAssignableFrom(ShipTo))

        Dim Post = GetType(IComInterop).GetMethod("NewBackgroundInventoryPost").ReturnType
        Dim Rollback = Parameter(Post, "StartPostInventoryTransaction", "RollbackOnWarnings")
        Assert.True(Rollback.IsOptional)
        Assert.Equal(Of Object)(False, Rollback.DefaultValue)
    End Sub
End Class
