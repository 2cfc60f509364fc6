''' <summary>
''' Reads the COM layout of the compiled contracts.
''' </summary>
Module Contracts
    ''' <summary>
    ''' The interface's members in vtable slot order; a property's accessors count once, by its name.
    ''' </summary>
    Function SlotOrder(InterfaceType As Type) As String()
        Dim Names = InterfaceType.GetMethods().
            OrderBy(Function(m) Marshal.GetComSlotForMethodInfo(m)).
            Select(Function(m) If(m.IsSpecialName, m.Name.Substring(m.Name.IndexOf("_"c) + 1), m.Name))
        Return Names.Where(Function(n, i) i = 0 OrElse n <> Names(i - 1)).ToArray()
    End Function

    Function MarshalsAsCurrency(Parameter As Reflection.ParameterInfo) As Boolean
        Dim MarshalAs = CType(Attribute.GetCustomAttribute(Parameter, GetType(MarshalAsAttribute)), MarshalAsAttribute)
        Return MarshalAs IsNot Nothing AndAlso MarshalAs.Value = UnmanagedType.Currency
    End Function

    Function Parameter(InterfaceType As Type, MethodName As String, ParameterName As String) As Reflection.ParameterInfo
        Return InterfaceType.GetMethod(MethodName).GetParameters().Single(Function(p) p.Name = ParameterName)
    End Function

    Function ComInterfaceKind(InterfaceType As Type) As ComInterfaceType
        Return CType(Attribute.GetCustomAttribute(InterfaceType, GetType(InterfaceTypeAttribute)), InterfaceTypeAttribute).Value
    End Function
End Module
