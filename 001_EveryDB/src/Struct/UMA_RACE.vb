Imports EveryDB.Code

Namespace Struct
''' <summary>
''' 馬毎レース情報構造体
''' </summary>
''' <remarks>
''' すべての項目を文字列で定義
''' </remarks>
Public Structure UMA_RACE
    Public RecordSpec As String 'レコード識別子
    Public DataKubun As String 'データ区分
    Public MakeDate As String 'データ作成年月日
    Public Year As String '年  yyyy
    Public MonthDay As String '月日  mmdd
    Public JyoCD As String '競馬場コード
    Public Kaiji As String '開催回
    Public Nichiji As String '開催日目
    Public RaceNum As String 'レース番号
    Public Wakuban As String '枠番
    Public Umaban As String '馬番
    Public KettoNum As String '血統登録番号
    Public Bamei As String '馬名
    Public UmaKigoCD As String '馬記号コード
    Public SexCD As String '性別コード
    Public HinsyuCD As String '品種コード
    Public KeiroCD As String '毛色コード
    Public Barei As String '馬齢
    Public TozaiCD As String '東西所属コード
    Public ChokyosiCode As String '調教師コード
    Public ChokyosiRyakusyo As String '調教師名略称
    Public BanusiCode As String '馬主コード
    Public BanusiName As String '馬主名
    Public Fukusyoku As String '服色標示
    Public reserved1 As String '予備
    Public Futan As String '負担重量 (0.1kg単位)
    Public FutanBefore As String '変更前負担重量
    Public Blinker As String 'ブリンカー使用区分
    Public reserved2 As String '予備
    Public KisyuCode As String '騎手コード
    Public KisyuCodeBefore As String '変更前騎手コード
    Public KisyuRyakusyo As String '騎手名略称
    Public KisyuRyakusyoBefore As String '変更前騎手名略称
    Public MinaraiCD As String '騎手見習コード
    Public MinaraiCDBefore As String '変更前騎手見習コード
    Public BaTaijyu As String '馬体重 (kg)
    Public ZogenFugo As String '増減符号 (+ - 空白)
    Public ZogenSa As String '増減差 (kg)
    Public IJyoCD As String '異常区分コード
    Public NyusenJyuni As String '入線順位
    Public KakuteiJyuni As String '確定着順
    Public DochakuKubun As String '同着区分
    Public DochakuTosu As String '同着頭数
    Public Time As String '走破タイム 9999 (分 秒 1/10秒)
    Public ChakusaCD As String '着差コード
    Public ChakusaCDP As String '＋着差コード
    Public ChakusaCDPP As String '＋＋着差コード
    Public Jyuni1c As String '1コーナーでの順位
    Public Jyuni2c As String '2コーナーでの順位
    Public Jyuni3c As String '3コーナーでの順位
    Public Jyuni4c As String '4コーナーでの順位
    Public Odds As String '単勝オッズ (0.1倍単位)
    Public Ninki As String '単勝人気順
    Public Honsyokin As String '獲得本賞金
    Public Fukasyokin As String '獲得付加賞金
    Public reserved3 As String '予備
    Public reserved4 As String '予備
    Public HaronTimeL4 As String '後4ハロンタイム
    Public HaronTimeL3 As String '後3ハロンタイム (0.1秒単位)
    Public KettoNum1 As String '1着馬(相手馬)血統登録番号
    Public Bamei1 As String '1着馬(相手馬)馬名
    Public KettoNum2 As String '2着馬(相手馬)血統登録番号
    Public Bamei2 As String '2着馬(相手馬)馬名
    Public KettoNum3 As String '3着馬(相手馬)血統登録番号
    Public Bamei3 As String '3着馬(相手馬)馬名
    Public TimeDiff As String 'タイム差 (符号 + 0.1秒単位)
    Public RecordUpKubun As String 'レコード更新区分
    Public DMKubun As String 'マイニング区分
    Public DMTime As String 'マイニング予想走破タイム
    Public DMGosaP As String 'マイニング予想誤差(＋)
    Public DMGosaM As String 'マイニング予想誤差(－)
    Public DMJyuni As String 'マイニング予想順位
    Public KyakusituKubun As String '今回レース脚質判定

    ''' <summary>
    ''' The race key followed by the horse number. The names start lower-case, unlike the fields.
    ''' </summary>
    Public Shared Function GetKeys() As String()
        Return New String() {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum", "umaban"}
    End Function

    ''' <summary>
    ''' 着順: "01" gives "1着". With an abnormality code other than "0" its short name is shown
    ''' instead, for example "4" gives "中止".
    ''' </summary>
    Public Function EditKakuteiJyuni() As String
        If Me.IJyoCD.Equals("0") Then
            Return CInt(Me.KakuteiJyuni) & "着"
        Else
            Return CodeIjyo.Value(Me.IJyoCD, EnumIjyo.Mode1)
        End If
    End Function

    ''' <summary>
    ''' 馬体重(増減): "480", "+", "004" gives "480(+4)". A blank difference (first start) shows the
    ''' weight alone.
    ''' </summary>
    Public Function EditBaTaijyu() As String
        If String.IsNullOrEmpty(Trim(Me.ZogenSa)) Then Return CStr(CInt(Me.BaTaijyu))
        Return CInt(Me.BaTaijyu) & "(" & Trim(Me.ZogenFugo) & CInt(Me.ZogenSa) & ")"
    End Function

    ''' <summary>
    ''' 走破タイム: "1234" gives "1:23.4". "0000" gives an empty string.
    ''' </summary>
    Public Function EditTime() As String
        If Me.Time.Equals("0000") Then Return ""
        Return Me.Time.Substring(0, 1) & ":" & Me.Time.Substring(1, 2) & "." & Me.Time.Substring(3, 1)
    End Function

    ''' <summary>
    ''' コーナー通過順位: the four corners joined by "-", corners of "00" left out: "00", "00",
    ''' "07", "06" gives "7-6".
    ''' </summary>
    Public Function EditCornerJyuni() As String
        Dim corners As New List(Of String)
        For Each jyuni As String In New String() {Me.Jyuni1c, Me.Jyuni2c, Me.Jyuni3c, Me.Jyuni4c}
            If Not jyuni.Equals("00") Then corners.Add(CStr(CInt(jyuni)))
        Next
        Return String.Join("-", corners)
    End Function

    ''' <summary>
    ''' タイム差 in tenths of a second: "+005" gives "0.5", "-003" gives "-0.3", blank gives "".
    ''' </summary>
    Public Function EditTimeDiff() As String
        If String.IsNullOrEmpty(Trim(Me.TimeDiff)) Then Return ""
        Return String.Format("{0:0.0}", CInt(Me.TimeDiff) / 10)
    End Function

End Structure
End Namespace
