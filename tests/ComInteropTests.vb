''' <summary>
''' Loads IComInterop by name from the assembly holding ISession and checks its COM layout:
''' NewDataExchangeLog must hold the highest slot, and the dispinterface IComInteropEvents'
''' UnhandledExceptionWasThrown parameter must match the Invoke parameter of IComInterop's event of
''' the same name, both Exception.
''' </summary>
Public Class ComInteropTests
    ''' <summary>
    ''' IComInterop is the factory COM clients start from, built only when COMInteropClasses is defined.
    ''' </summary>
    <Fact>
    Public Sub FactoryIsBuiltWithItsLastSlotAndItsEvent()
        Dim Factory = GetType(ISession).Assembly.GetType("SyneDor.CyveRia.IComInterop")
        Assert.NotNull(Factory)

        ' Takes the highest COM slot over every method, so any method placed in a later slot than
        ' NewDataExchangeLog makes the next assertion fail.
        Dim LastSlot = Factory.GetMethods().Max(Function(m) Marshal.GetComSlotForMethodInfo(m))
        Assert.Equal(LastSlot, Marshal.GetComSlotForMethodInfo(Factory.GetMethod("NewDataExchangeLog")))

        Dim Events = GetType(ISession).Assembly.GetType("SyneDor.CyveRia.IComInteropEvents")
        Assert.Equal(ComInterfaceType.InterfaceIsIDispatch, ComInterfaceKind(Events))
        Dim Sink = Events.GetMethod("UnhandledExceptionWasThrown").GetParameters().Single()
        Dim Raised = Factory.GetEvent(Sink.Member.Name).EventHandlerType.GetMethod("Invoke").GetParameters().Single()
        Assert.Equal(Sink.ParameterType, Raised.ParameterType)
        Assert.Equal(GetType(Exception), Raised.ParameterType)
    End Sub
End Class
