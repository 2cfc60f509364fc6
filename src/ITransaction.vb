' Declares a COM transaction handle with Commit and Close.
Imports System.Runtime.InteropServices

<ComVisible(True)>
<Guid("0F67FDCC-6632-4917-A26B-3FEBA18FE0DF")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface ITransaction
    Sub Commit()
    Sub Close()
End Interface
