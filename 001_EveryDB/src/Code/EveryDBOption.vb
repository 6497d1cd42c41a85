' Integer option codes: 1 through 4 run in sequence, while OPTION_NORMALTHISWEEK is 9.
Option Strict On
Option Explicit On
Namespace Code
    Public Class EveryDBOption

        Public Const OPTION_NORMAL = 1
        Public Const OPTION_THISWEEK = 2
        Public Const OPTION_SETUP = 3
        Public Const OPTION_NODIALOG = 4
        Public Const OPTION_NORMALTHISWEEK = 9

    End Class
End Namespace
