' Stand-in for ADODB's cursor and lock types: the stand-in's Recordset always keeps every row,
' as a keyset cursor does, and writes changes back on Update, as optimistic locking does.
Public Enum CursorTypeEnum
    adOpenKeyset = 1
End Enum

Public Enum LockTypeEnum
    adLockOptimistic = 3
End Enum
