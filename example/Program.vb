''' <summary>
''' A caller's side of the contracts: its own ISignalControl, such as one it would hand to
''' IComInterop.NewShippingWorkstationSync, driven only through the interface.
''' </summary>
Module Program
    Sub Main(Args As String())
        Dim Control As ISignalControl = New SignalControl()
        For Each Source In Args
            Control.Suspend(Source)
        Next
        Control.Signal()
        Console.WriteLine("SuspendCount: " & Control.SuspendCount)
        Console.WriteLine("LastSuspendQuery: " & Control.LastSuspendQuery)
        Console.WriteLine("ISignalControl Guid: " & GetType(ISignalControl).GUID.ToString())
    End Sub
End Module

Public Class SignalControl
    Implements ISignalControl

    Private Count As Integer
    Private LastSource As String = ""

    Public ReadOnly Property SuspendCount As Integer Implements ISignalControl.SuspendCount
        Get
            Return Count
        End Get
    End Property

    Public ReadOnly Property LastSuspendQuery As String Implements ISignalControl.LastSuspendQuery
        Get
            Return LastSource
        End Get
    End Property

    ''' <summary>
    ''' A blank event is still a suspension, but names no source.
    ''' </summary>
    Public Sub Suspend([Event] As String) Implements ISignalControl.Suspend
        Count += 1
        If [Event] <> "" Then LastSource = [Event]
    End Sub

    Public Sub Signal() Implements ISignalControl.Signal
        Console.WriteLine("Signal: the event was handled.")
    End Sub
End Class
