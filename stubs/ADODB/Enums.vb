' Stand-in for the ADODB enums (classic ADO): the members the program uses, with ADO's numeric values.
Namespace ADODB
    Public Enum CursorTypeEnum
        adOpenUnspecified = -1
        adOpenDynamic = 2
    End Enum
    Public Enum LockTypeEnum
        adLockUnspecified = -1
        adLockOptimistic = 3
    End Enum
    Public Enum CommandTypeEnum
        adCmdUnspecified = -1
    End Enum
    Public Enum DataTypeEnum
        adVarWChar = 202
    End Enum
    Public Enum ParameterDirectionEnum
        adParamInput = 1
    End Enum
    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum
    Public Enum EditModeEnum
        adEditNone = 0
        adEditInProgress = 1
        adEditAdd = 2
    End Enum
    Public Enum SchemaEnum
        adSchemaTables = 20
    End Enum
End Namespace
