' Stand-in for the ADODB interop assembly, which no package registry serves. It holds only
' the types that src/ names; src/ calls no member of them, so the interfaces are empty and
' each enum has one member, named and numbered as ADO's documentation has it.

Public Interface Connection
End Interface

Public Interface Command
End Interface

Public Interface Recordset
End Interface

Public Interface Field
End Interface

Public Enum CursorTypeEnum
    adOpenUnspecified = -1
End Enum

Public Enum CursorLocationEnum
    adUseServer = 2
End Enum

Public Enum LockTypeEnum
    adLockUnspecified = -1
End Enum

Public Enum CommandTypeEnum
    adCmdUnspecified = -1
End Enum

Public Enum DataTypeEnum
    adEmpty = 0
End Enum

Public Enum FieldAttributeEnum
    adFldUnspecified = -1
End Enum
