''' <summary>
''' COM-visible enumeration under a fixed Guid, defining only None with value zero.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True), System.Runtime.InteropServices.Guid("33E25741-530F-4358-A384-ABF1D3A44DAF")>
Public Enum ENCCProcessor
    None = 0
End Enum
