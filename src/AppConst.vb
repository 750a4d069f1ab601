''' <summary>
''' Shared constants: OBJ_COUNT and HOST_COUNT size InputDto's lists, and CON_STRING has user id,
''' password and data source placeholders {0} to {2}.
''' </summary>
Public Class AppConst
    Public Enum OBJ_IDX
        FUNC = 1
        PACKAGE
        PACKAGE_BODY
        PROCEDURE
        TRIGGER
        TYPE
        TYPE_BODY
    End Enum
    Public Const HOST_COUNT As Integer = 3
    Public Const OBJ_COUNT As Integer = 7
    Public Const CON_STRING As String = "User Id={0};Password={1};Data Source={2};"

End Class
