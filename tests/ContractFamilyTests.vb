''' <summary>
''' One test a contract family: the COM rules that the family's own comments state.
''' </summary>
Public Class ContractFamilyTests
    <Fact>
    Public Sub CompanySessionAndUser()
        Dim Timeout = Parameter(GetType(IUser), "OpenSession", "ConnectionTimeout")
        Assert.True(Timeout.IsOptional)
        ' Assert.Equal(Of Object) compares boxed values, so the default must be the Integer 15; a
        ' boxed Short or Long 15 is not equal to it.
        Assert.Equal(Of Object)(15, Timeout.DefaultValue)
        ' MarshalsAsCurrency is True only when a MarshalAs attribute with UnmanagedType.Currency
        ' is present; without the attribute it returns False.
        Assert.True(MarshalsAsCurrency(GetType(ICompany).GetMethod("GetSalesTaxPercent").ReturnParameter))

        Dim Absent = {16, 28, 29, 30, 35, 36}
        ' Sequences compare element by element and GetValues returns values sorted, so
        ' LicenseOption must be exactly the 33 values from 1 to 39 without 16, 28, 29, 30, 35 and
        ' 36, with no zero.
        Assert.Equal(Enumerable.Range(1, 39).Except(Absent), [Enum].GetValues(GetType(LicenseOption)).Cast(Of Integer)())
        Assert.Equal("None", [Enum].GetName(GetType(TrialRestriction), 0))
    End Sub

    <Fact>
    Public Sub CommonHelpers()
        Assert.True(MarshalsAsCurrency(Parameter(GetType(ICommon), "GetCustomerCreditStatus", "Extra")))
        Assert.True(MarshalsAsCurrency(GetType(ICommon).GetMethod("Customer_GetPendingCreditApplicationAmount").ReturnParameter))
        ' Both Year and Week must be Optional ByRef, so callers may omit either and still receive
        ' the parsed parts; the name is the failure message.
        For Each Name In {"Year", "Week"}
            Dim Part = Parameter(GetType(ICommon), "WeekTryParse", Name)
            Assert.True(Part.IsOptional, Name)
            Assert.True(Part.ParameterType.IsByRef, Name)
        Next
    End Sub

    <Fact>
    Public Sub SalesOrdersAndCustomers()
        ' The MarshalAs attribute sits on the property getter's return, so the check reads the Get
        ' method's ReturnParameter.
        Assert.True(MarshalsAsCurrency(GetType(ISalesOrder).GetProperty("SchedTotalAmount").GetMethod.ReturnParameter))
        Assert.Equal("PayNone", [Enum].GetName(GetType(PayCategory), 0))
        ' A dual interface gives callers both the vtable and IDispatch late binding.
        Assert.Equal(ComInterfaceType.InterfaceIsDual, ComInterfaceKind(GetType(IReadonlyAddress)))
    End Sub

    <Fact>
    Public Sub Picking()
        Assert.Equal("Item", CType(Attribute.GetCustomAttribute(GetType(IPicklistDetailLots), GetType(Reflection.DefaultMemberAttribute)), Reflection.DefaultMemberAttribute).MemberName)
        ' DispId 0 is the default-member id, so late-bound COM callers reach Item without naming
        ' it.
        Assert.Equal(0, CType(Attribute.GetCustomAttribute(GetType(IPicklistDetailLots).GetProperty("Item"), GetType(DispIdAttribute)), DispIdAttribute).Value)
        Dim Sibling = Parameter(GetType(IPicklistDetail), "Delete", "Sibling")
        Assert.True(Sibling.IsOptional)
        ' Sibling may be omitted, and when it is, its default is Nothing.
        Assert.Null(Sibling.DefaultValue)
    End Sub

    <Fact>
    Public Sub ImportAndExport()
        Assert.Equal(ComInterfaceType.InterfaceIsDual, ComInterfaceKind(GetType(IImportRecords)))
        Assert.Equal("Item", CType(Attribute.GetCustomAttribute(GetType(IImportRecords), GetType(Reflection.DefaultMemberAttribute)), Reflection.DefaultMemberAttribute).MemberName)
        Assert.Equal(0, CType(Attribute.GetCustomAttribute(GetType(IImportRecords).GetProperty("Item"), GetType(DispIdAttribute)), DispIdAttribute).Value)
        ' Result is ByRef so the coerced value flows back to the caller.
        Assert.True(Parameter(GetType(IImportDocument), "CoerceIntoVariable", "Result").ParameterType.IsByRef)
    End Sub

    <Fact>
    Public Sub WebStoreAndShipping()
        Dim Sync = GetType(IShippingWorkstationSync)
        Assert.Equal(Of Object)(False, Parameter(Sync, "ImportPackages", "ByGUID").DefaultValue)
        Assert.Equal(Of Object)(True, Parameter(Sync, "ExportOrderToShip", "IsGUID").DefaultValue)
        ' StartsWith is case-sensitive; exactly four Queue-prefixed methods must exist, each
        ' returning IBackgroundTask, so a fifth fails the Length check.
        Dim Queued = Sync.GetMethods().Where(Function(m) m.Name.StartsWith("Queue")).ToArray()
        Assert.Equal(4, Queued.Length)
        Assert.All(Queued, Sub(m) Assert.Equal(GetType(IBackgroundTask), m.ReturnType))

        ' SetOption accepts any Object value, while GetOption always hands back a String.
        Assert.Equal(GetType(Object), Parameter(GetType(IShoppingCartTemplate), "SetOption", "Value").ParameterType)
        Assert.Equal(GetType(String), GetType(IShoppingCartTemplate).GetMethod("GetOption").ReturnType)
    End Sub

    <Fact>
    Public Sub Email()
        ' With no zero value, an unset MessageRecipientType is not rtTo; AddRecipient defaults to
        ' rtTo, 1, compared through CInt whatever boxed form DefaultValue has.
        Assert.False([Enum].IsDefined(GetType(MessageRecipientType), 0))
        Assert.Equal(1, CInt(MessageRecipientType.rtTo))
        Assert.Equal(CInt(MessageRecipientType.rtTo), CInt(Parameter(GetType(IEmailMessage), "AddRecipient", "RecipientType").DefaultValue))
        Assert.Equal("None", [Enum].GetName(GetType(MessagePriority), 0))
    End Sub

    <Fact>
    Public Sub Payments()
        For Each Name In {"Amount", "TaxAmount"}
            ' Charge's Amount and TaxAmount both marshal as currency; the name labels which one
            ' failed.
            Assert.True(MarshalsAsCurrency(Parameter(GetType(IProcessCreditCard), "Charge", Name)), Name)
        Next
    End Sub

    <Fact>
    Public Sub Reports()
        Assert.Equal(GetType(Date), GetType(IReport).GetProperty("AsOfDate").PropertyType)
        ' Item takes exactly one index parameter; Single throws if there are none or several.
        Assert.Equal(GetType(Object), GetType(IRptCriteria).GetProperty("Item").GetIndexParameters().Single().ParameterType)
    End Sub

    <Fact>
    Public Sub GridsAndBars()
        ' SlotOrder counts a property once, so the tail from Remove onward must be exactly these
        ' seven names in order; slots before Remove are unchecked, and a member added after
        ' ExcludeColumns fails.
        Dim Slots = SlotOrder(GetType(IDocumentManagementBars))
        Assert.Equal({"Remove", "FieldValueList", "SummaryColumnExpressions", "SummaryColumnList", "IncludeColumns", "QuickFilters", "ExcludeColumns"},
                     Slots.Skip(Array.IndexOf(Slots, "Remove")))
    End Sub

    <Fact>
    Public Sub DatabaseVerify()
        Dim Slots = SlotOrder(GetType(IDBVerify))
        Dim At = Array.IndexOf(Slots, "CollectUsageMetrics")
        ' If CollectUsageMetrics were absent, IndexOf gives -1 and Skip(-2) skips nothing, so the
        ' first three slots would be compared and fail.
        Assert.Equal({"CheckACCTDB", "CollectUsageMetrics", "CreateSQLDatabase"}, Slots.Skip(At - 1).Take(3))
        Assert.Equal("ServerExists", Slots.Last())
    End Sub

    <Fact>
    Public Sub Progress()
        ' The two progress contracts must keep distinct Guids while sharing one GetProgress shape.
        Assert.NotEqual(GetType(IProgressTracker).GUID, GetType(IProgressReporter).GUID)
        For Each Contract In {GetType(IProgressTracker), GetType(IProgressReporter)}
            ' Single requires exactly one GetProgress per contract; overloads would throw.
            Dim Parameters = Contract.GetMethods().Single(Function(m) m.Name = "GetProgress").GetParameters()
            Assert.Equal({"Message", "Percent"}, Parameters.Select(Function(p) p.Name))
            ' ByRef parameters report String& and Integer&, hence MakeByRefType.
            Assert.Equal({GetType(String).MakeByRefType(), GetType(Integer).MakeByRefType()}, Parameters.Select(Function(p) p.ParameterType))
        Next
    End Sub
End Class
