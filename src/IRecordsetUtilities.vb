Imports System.Runtime.InteropServices
Imports ADODB

''' <summary>
''' An interface to use for accessing and setting values in recordset, for manual population without the risk of an SQL Injection.
''' </summary>
''' <remarks>Implemented in project CommonBizUtils, module modRecordsetUtilities</remarks>
<ComVisible(True)>
<System.Runtime.InteropServices.Guid("229DEBD6-1A1D-44C2-A913-858FA2C4C77B")>
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
<System.CLSCompliant(False)>
Public Interface IRecordsetUtilities
    ''' <summary>
    ''' Obtains the values contained in a recordset in a single object array, which may contain other arrays (for array fields)
    ''' </summary>
    ''' <param name="RS">The recordset to inspect</param>
    ''' <param name="OriginalValues">Determines whether to use original values for updates, in the case of a recordset in update mode.  Only supported in recordsets not in an edit mode, otherwise use True.</param>
    ''' <returns>an object array of values which may contains array field values as additional object arrays</returns>
    ''' <remarks>This method is preferred for incidental access to recordsets as it is more compact and does not require dimensioning of variables.  However, the performance of this method is somewhat slower than the following GetValues2 method, so use the other method if performance is paramount.
    ''' This method results in a significant memory requirement if the recordset is large, since it must copy the data into the COM object array. If you require access to larger recordsets, use the GetFieldInfo and GetValues2 methods.
    ''' </remarks>
    Function GetValues(ByVal RS As ADODB.Recordset, ByVal OriginalValues As Boolean) As Object()

    ''' <summary>
    ''' Obtains the values contained in a recordset in a passed object array.  Any array field values are contained within the caller's object array in additional object arrays.
    ''' </summary>
    ''' <param name="RS">The recordset to inspect</param>
    ''' <param name="OriginalValues">Determines whether to use original values for updates, in the case of a recordset in update mode.  Only supported in recordsets not in an edit mode, otherwise use True.</param>
    ''' <param name="Values">The object array in which the values will be copied.  Any array field values are also caontained within this array in additional object arrays.</param>
    ''' <remarks>Use the GetFieldInfo method to obtain the size and dimensions of the Values array.  Use this method for maximum performance (resulting from a single COM call).</remarks>
    Sub GetValues2(ByVal RS As ADODB.Recordset, ByVal OriginalValues As Boolean, ByRef Values() As Object)

    ''' <summary>
    ''' Populates a Recordset from an object array including values organized by GetValues() method
    ''' </summary>
    ''' <param name="RS">The recordset for which data to be set. If the recordset is a left join, array fields cannot be udpated. </param>
    ''' <param name="Values">The object array containing values.  Any array field values are also contained within this array in additional object arrays.</param>
    ''' <remarks>Use GetFieldInfo() method to ensure that the object array is populated in the proper orders</remarks>
    Sub SetValues(ByVal RS As Recordset, ByRef Values() As Object)

    ''' <summary>
    ''' Initialize an object array for subsequent use in the GetValues2 method.  This also populates metadata about a recordset, which is useful separtely.
    ''' </summary>
    ''' <param name="RS">A recordset to inspect</param>
    ''' <param name="Names">The string array returned with field names.  The size of the values array will be the same as this Names array.</param>
    ''' <param name="Types">An ADODB DataTypeEnum array with field types, same size as Names</param>
    ''' <param name="Attributes">An ADODB FieldAttributes array, which indicates important flags for the field, such as adFldUpdatable or adFldRowVersion.  The same size as Names.</param>
    ''' <param name="DefinedSizes">Returns the defined size for the field.  If it is marked ar adVariant in the Types array, the defined size will be 16.  Import to set checks for field values. Same size as names.</param>
    ''' <remarks>The output of this method can be simply passed into the GetValues2 method, which is an in/out parameter </remarks>
    Sub GetFieldInfo(ByVal RS As ADODB.Recordset, ByRef Names() As String, ByRef Types() As DataTypeEnum, ByRef Attributes() As Integer, ByRef DefinedSizes() As Integer)

End Interface
