Imports System.Runtime.InteropServices
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("0D799582-17E6-42f7-B90E-9FDF48DCD22F")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
Public Interface IImportSourceFile
    ''' <summary>
    ''' Per RecordLength, a nonzero record length requires the .DAT file type.
    ''' </summary>
    Property FileType() As String
    Property FilePath() As String

    ''' <summary>GetSet. Specifies the length of the record when reading from a .dat file.</summary>
    ''' <remarks>If zero or nothing is specified, record length will be determined automatically. If the length is any other number is given or can be derived, then the import file must be a file type of .DAT</remarks>
    Property RecordLength() As Integer

    ''' <summary>GetSet. Tells whether the terminator is LineFeed (True) or returns (False)</summary>
    Property LineFeed() As Boolean

    ''' <summary>
    ''' Strings rather than Char, so either can hold more than one character or be empty.
    ''' </summary>
    Property Delimiter() As String
    Property TextQualifier() As String

    ''' <summary>GetSet.</summary>
    Property FirstRowFieldNames() As Boolean

    ''' <summary>GetSet</summary>
    ''' <value>Name of the table being imported</value>
    ''' <remarks></remarks>
    Property Table() As String

    ''' <summary>
    ''' Takes the table name as well as the file name, alongside the separate FilePath and Table
    ''' properties.
    ''' </summary>
    Sub SetFilenameAndAutoDetect(ByVal Filename As String, ByVal TableName As String)
End Interface
