' Declares a COM-visible inventory session whose only member is a parameterless Update with no
' return value.
Imports System.Runtime.InteropServices

''' <summary>
''' Inventory Session interface
''' </summary>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("BE7F4023-250C-4A57-889E-17CE5B5F2D10")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IInventorySession

    Sub Update()

End Interface
