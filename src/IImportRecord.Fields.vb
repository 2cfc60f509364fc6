''' <summary>
''' A record/row in an import process
''' </summary>
Partial Public Interface IImportRecord
    Inherits System.Collections.IEnumerable


    ''' <summary>
    ''' Gets or sets a field value
    ''' </summary>
    ''' <param name="FieldName">Name of the field</param>
    ''' <returns>Value of field</returns>
    ''' <remarks>If field name does not exist, it is created if the record is being 'built', otherwise Nothing is returned.
    ''' If you try to set a field that doesn't exist outside the 'building' period, you will get an error.
    ''' </remarks>
    Default Property Value(ByVal FieldName As String) As String

    ''' <summary>
    ''' Lists the names of the fields in the record
    ''' </summary>
    ''' <value>Read-only, string array</value>
    ''' <remarks></remarks>
    ReadOnly Property FieldNames() As String()

    ''' <summary>
    ''' Lists the values in a record
    ''' </summary>
    ''' <value>Read-only, string array</value>
    ''' <remarks></remarks>
    ReadOnly Property Values() As String()

    ''' <summary>
    ''' Number of fields defined in the record
    ''' </summary>
    ''' <value>Read-only, integer</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property Count() As Integer

End Interface
