' Exception carrying only a message, raised when the settings file fails to load.
Namespace Util
''' <summary>
''' EveryDB用例外クラス
''' </summary>
Public Class EveryDBException
    Inherits Exception

    Public Sub New(ByVal msg As String)
        MyBase.New(msg)
    End Sub

End Class
End Namespace
