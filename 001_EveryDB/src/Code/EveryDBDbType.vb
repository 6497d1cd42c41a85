' Integer constants 1 through 6, one per database kind; callers compare against these, and zero
' matches none.
Option Strict On
Option Explicit On
Namespace Code
    Public Class EveryDBDbType

        Public Const DB_TYPE_SQL = 1
        Public Const DB_TYPE_EXPRESS = 2
        Public Const DB_TYPE_ACCESS = 3
        Public Const DB_TYPE_ORACLE = 4
        Public Const DB_TYPE_POSGRE = 5
        Public Const DB_TYPE_ODBC = 6

    End Class
End Namespace
