''' <summary>
''' COM-visible enum under its own Guid, defining just None as zero.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True), System.Runtime.InteropServices.Guid("2B7DDB6F-93B4-484F-BF75-430E2602B096")>
Public Enum DBVObjectTypes
    None = 0
End Enum
