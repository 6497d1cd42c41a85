' Integer codes, counting up from zero, that select a text encoding.
Option Strict On
Option Explicit On
Namespace Code
    Public Class EveryDBEncode

        Public Const ENCODE_SJIS = 0
        Public Const ENCODE_EUC = 1
        Public Const ENCODE_UTF8 = 2

    End Class
End Namespace
