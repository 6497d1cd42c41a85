Imports EveryDB.Code

Namespace Struct
''' <summary>
''' レース基本構造体
''' </summary>
Public Structure RACE
    '名称 項目番 データ ｂｙｔｅ BPOS 桁数 摘要
    '--------------------------------------------------------------------------------------------------
    '共通 1 レコード識別子  1 0 3
    '2 データ区分  1 3 1
    '3 データ作成年月日 yyyymmdd  8 4 8
    'レースキー 4 年 yyyy  4 12 4 2000-
    '5 月日 mmdd  4 16 4
    '6 競馬場コード JJ 2 20 2 1992-
    '7 回 KK 2 22 2 1992-
    '8 日目 NN 2 24 2 1992-
    '9 レース番号 RR 2 26 2
    '10 曜日コード W 1 28 1 1986-
    '特別 11 特別競走番号 9999 4 29 4 1986-
    '12 競走名本題 HHHHHHHHHHHHHHHH
    '

    ' 60 89 1990-
    '13 競走名副題 FFFFFFFFFFFFFFFF
    '

    ' 60 149 1990-
    '14 競走名カッコ内 CCCCCCCCCCCCCCCC
    '

    ' 60 209 1990-
    '15 競走名本題欧字 AAAAAAAAAAAAAAAA
    '

    ' 120 269 1990-
    '16 競走名副題欧字 BBBBBBBBBBBBBBBB
    '

    ' 120 389 1990-
    '17 競走名カッコ内欧字 DDDDDDDDDDDDDDDD
    '

    ' 120 509 1990-
    '18 競走名略称10文字 EEEEEEEEEEEEEEEEEEEE  20 629 1992-
    '19 競走名略称6文字 FFFFFFFFFFFF  12 649 1992-
    '20 競走名略称3文字 GGGGGG  6 661 1992-
    '21 競走名区分 C 1 667 1 1996-
    '22 重賞回次 [第N回] NNN  3 668 3 1985-
    '23 Ｇコード A 1 671 1 1987-
    '競走 24 条件馬グレード Ａ 1 672 1
    '25 競走種別コード M 1 673 1 1994-
    '26 競走記号コード N 1 674 1 1994-
    '27 重量種別コード O 1 675 1 1990-
    '28 競走条件コード 8 PPPPPPPPPPPP 1 676 12 1900-1985
    '7PPPPPPPPPPPP
    '

    ' 12 676 1986-1994
    'PPP 3 676 3 1995-
    '29 競走条件
    'コード 1 からＰＰＰＰＰＰＰＰＰＰＰＰ
    '

    ' 12 679 1900-1985
    'a PPP
    '

    ' 3 679 3 1986-1994
    'PPPPPPPPPPPPPPP
    '

    ' 15 679 1995-
    '30 競走条件
    'コード 2 からＰＰＰＰＰＰＰＰＰＰＰＰ
    '

    ' 12 691
    'PPP 3 691
    'PPPPPPPPPPPPPPP
    '

    ' 15 691
    '31 競走条件
    'コード 3 からＰＰＰＰＰＰＰＰＰＰＰＰ
    '

    ' 12 703
    'PPP 3 703
    'PPPPPPPPPPPPPPP
    '

    ' 15 703
    '32 競走条件
    'コード 4 からＰＰＰＰＰＰＰＰＰＰＰＰ
    '

    ' 12 715
    'PPP 3 715
    'PPPPPPPPPPPPPPP
    '

    ' 15 715
    '33 競走条件
    'コード 5 からＰＰＰＰＰＰＰＰＰＰＰＰ
    '

    ' 12 727
    'PPP 3 727
    'PPPPPPPPPPPPPPP
    '

    ' 15 727
    '34 競走記号コード Ｎ 1 739 1 1990-
    '35 重量種別コード Ｏ 1 740 1 1990-
    '距離 36 距離 9999 4 741 4
    'トラック 37 トラックコード JJ  2 745 2
    '38 コース区分 C 1 747 1
    '--------------------------------------------------------------------------------------------------
    Public RecordSpec As String    '1 レコード識別子
    ''' <summary>
    ''' All items are strings. The edit methods below need MonthDay to have at least four
    ''' characters, Honsyokin1 to Honsyokin7 to hold integer text, and LapTime1 to LapTime25 to be
    ''' set; otherwise they throw.
    ''' </summary>
    Public DataKubun As String    '2 データ区分
    Public MakeDate As String    '3 データ作成年月日 yyyymmdd
    Public Year As String    '4 年 yyyy
    Public MonthDay As String    '5 月日 mmdd
    Public JyoCD As String    '6 競馬場コード JJ
    Public Kaiji As String    '7 回 KK
    Public Nichiji As String    '8 日目 NN
    Public RaceNum As String    '9 レース番号 RR
    Public YoubiCD As String    '10 曜日コード W
    Public TokuNum As String    '11 特別競走番号 9999
    Public Hondai As String    '12 競走名本題 HHHHHHHHHHHHHHHH
    Public Fukudai As String    '13 競走名副題 FFFFFFFFFFFFFFFF
    Public Kakko As String    '14 競走名カッコ内 CCCCCCCCCCCCCCCC
    Public HondaiEng As String    '15 競走名本題欧字 AAAAAAAAAAAAAAAA
    Public FukudaiEng As String    '16 競走名副題欧字 BBBBBBBBBBBBBBBB
    Public KakkoEng As String    '17 競走名カッコ内欧字 DDDDDDDDDDDDDDDD
    Public Ryakusyo10 As String    '18 競走名略称10文字 EEEEEEEEEEEEEEEEEEEE
    Public Ryakusyo6 As String    '19 競走名略称6文字 FFFFFFFFFFFF
    Public Ryakusyo3 As String    '20 競走名略称3文字 GGGGGG
    Public Kubun As String    '21 競走名区分 C
    Public Nkai As String    '22 重賞回次 [第N回] NNN
    Public GradeCD As String    '23 Ｇコード A
    Public GradeCDBefore As String    '- Ｇコード
    Public SyubetuCD As String    '25 競走種別コード M
    Public KigoCD As String    '26 競走記号コード N
    Public JyuryoCD As String    '27 重量種別コード O
    Public JyokenCD1 As String    '28 競走条件コード 1 からＰＰＰＰＰＰＰＰＰＰＰＰ
    Public JyokenCD2 As String    '29 競走条件コード 2 からＰＰＰＰＰＰＰＰＰＰＰＰ
    Public JyokenCD3 As String    '30 競走条件コード 3 からＰＰＰＰＰＰＰＰＰＰＰＰ
    Public JyokenCD4 As String    '31 競走条件コード 4 からＰＰＰＰＰＰＰＰＰＰＰＰ
    Public JyokenCD5 As String    '32 競走条件コード 5 からＰＰＰＰＰＰＰＰＰＰＰＰ
    Public JyokenName As String
    Public Kyori As String    '34 距離 9999
    Public KyoriBefore As String    '-
    Public TrackCD As String    '35 トラックコード JJ
    Public TrackCDBefore As String    '-
    Public CourseKubunCD As String    '36 コース区分 C
    Public CourseKubunCDBefore As String    '-
    ''' <summary>
    ''' EditHonSyokin shows each amount divided by 100 followed by 万, so a stored 12000 displays as
    ''' 120万.
    ''' </summary>
    Public Honsyokin1 As String    '0x00F8 番目本賞 １着本賞金 ５桁   1 390 187 246 5 1990-
    Public Honsyokin2 As String    '0x012A 番目本賞 ２着本賞金 ５桁   1 394 197 258 5 1990-
    Public Honsyokin3 As String    '0x015C 番目本賞 ３着本賞金 ５桁   1 398 207 270 5 1990-
    Public Honsyokin4 As String    '0x018E 番目本賞 ４着本賞金 ５桁   1 402 217 282 5 1990-
    Public Honsyokin5 As String    '0x01C0 番目本賞 ５着本賞金 ５桁   1 406 227 294 5 1990-
    Public Honsyokin6 As String    '0x01F2 番目本賞 ６着本賞金 ５桁   1 410 237 306 5 1990-
    Public Honsyokin7 As String    '0x0224 番目本賞 ７着本賞金 ５桁   1 414 247 318 5 1990-
    Public HonsyokinBefore1 As String    '0x00F8 番目本賞 １着本賞金 ５桁  390 "199  "    1 1986-1989
    Public HonsyokinBefore2 As String    '0x012A 番目本賞 ２着本賞金 ５桁  394 "200  "    1 1986-1989
    Public HonsyokinBefore3 As String    '0x015C 番目本賞 ３着本賞金 ５桁  398 "201  "    1 1986-1989
    Public HonsyokinBefore4 As String    '0x018E 番目本賞 ４着本賞金 ５桁  402 "202  "    1 1986-1989
    Public HonsyokinBefore5 As String    '0x01C0 番目本賞 ５着本賞金 ５桁  406 "203  "    1 1986-1989
    Public Fukasyokin1 As String    '0x0256 番目賞付加賞  １着付加賞金 ４桁 410 1 426 1990-
    Public Fukasyokin2 As String    '0x027A 番目賞付加賞  ２着付加賞金 ４桁 414 1 430 1990-
    Public Fukasyokin3 As String    '0x029E 番目賞付加賞  ３着付加賞金 ４桁 418 1 434 1990-
    Public Fukasyokin4 As String    '0x02C2 番目賞付加賞  ４着付加賞金 ４桁 422 1 438 1990-
    Public Fukasyokin5 As String    '0x02E6 番目賞付加賞  ５着付加賞金 ４桁 426 1 442 1990-
    Public FukasyokinBefore1 As String    '0x0256 番目賞付加賞  １着付加賞金 ４桁 410 "227  "    1 1986-1989
    Public FukasyokinBefore2 As String    '0x027A 番目賞付加賞  ２着付加賞金 ４桁 414 "228  "    1 1986-1989
    Public FukasyokinBefore3 As String    '0x029E 番目賞付加賞  ３着付加賞金 ４桁 418 "229  "    1 1986-1989
    Public HassoTime As String    '53 発走時刻 99:99 1011 4 1988-
    Public HassoTimeBefore As String    '- " :  "    4 1986- 1987
    Public TorokuTosu As String    '54 登録頭数 99 1015 2 1986-
    Public SyussoTosu As String    '55 出走頭数 99 1017 2 1986-
    Public NyusenTosu As String    '56 入線頭数 99 1019 2 1899-
    Public TenkoCD As String    '57 天候コード 9 1021 1  1899-
    Public SibaBabaCD As String    '58 芝馬場状態コード 9 1022 1  1986-
    Public DirtBabaCD As String    '59 ダート馬場状態コード 9 1023 1  1986-
    ''' <summary>
    ''' EditLapTime reads each lap as three digits with the last one after the point, so "125" shows
    ''' as 12.5. "000" marks a slot that is skipped.
    ''' </summary>
    Public LapTime1 As String    '60 コースレコードラップ 01-01 9999 4 1029 4 1989-
    Public LapTime2 As String    '60 コースレコードラップ 01-02 9999 4033 4 1989-
    Public LapTime3 As String    '60 コースレコードラップ 01-03 9999 4037 4 1989-
    Public LapTime4 As String    '60 コースレコードラップ 01-04 9999 4041 4 1989-
    Public LapTime5 As String    '60 コースレコードラップ 01-05 9999 4045 4 1989-
    Public LapTime6 As String    '60 コースレコードラップ 01-06 9999 4049 4 1989-
    Public LapTime7 As String    '60 コースレコードラップ 01-07 9999 4053 4 1989-
    Public LapTime8 As String    '60 コースレコードラップ 01-08 9999 4057 4 1989-
    Public LapTime9 As String    '60 コースレコードラップ 01-09 9999 4061 4 1989-
    Public LapTime10 As String    '60-10 コースレコードラップ 01-10 9999 4065 4 1989-
    Public LapTime11 As String    '360 コースレコードラップ 25-01 9999 4069 4 1989-
    Public LapTime12 As String    '360 コースレコードラップ 25-02 9999 4073 4 1989-
    Public LapTime13 As String    '360 コースレコードラップ 25-03 9999 4077 4 1989-
    Public LapTime14 As String    '360 コースレコードラップ 25-04 9999 4081 4 1989-
    Public LapTime15 As String    '360 コースレコードラップ 25-05 9999 4085 4 1989-
    Public LapTime16 As String    '360 コースレコードラップ 25-06 9999 4089 4 1989-
    Public LapTime17 As String    '360 コースレコードラップ 25-07 9999 4093 4 1989-
    Public LapTime18 As String    '360 コースレコードラップ 25-08 9999 4097 4 1989-
    Public LapTime19 As String    '360 コースレコードラップ 25-09 9999 4101 4 1989-
    Public LapTime20 As String    '360-10 コースレコードラップ 25-10 9999 4105 4 1989-
    Public LapTime21 As String    '360 コースレコードラップ 25-11 9999 4109 4 1990-
    Public LapTime22 As String    '360 コースレコードラップ 25-12 9999 4113 4 1990-
    Public LapTime23 As String    '360 コースレコードラップ 25-13 9999 4117 4 1990-
    Public LapTime24 As String    '360 コースレコードラップ 25-14 9999 4121 4 1990-
    Public LapTime25 As String    '360-15 コースレコードラップ 25-15 9999 4125 4 1990-
    Public SyogaiMileTime As String    '依所外マイルタイム 9999 4129 4   1992-
    Public HaronTimeS3 As String    '1寮, 36 後 3ハロンタイム 999 861 3 1989-
    Public HaronTimeS4 As String    '1寮, 36後 4 ハロンタイム 999 864 3 1989-
    Public HaronTimeL3 As String    '1寮の 3マイル 999 867 3 1989-
    Public HaronTimeL4 As String    '1寮の 4マイル 999 870 3 1989-
    '・１～４コーナーのコーナー順位の取得
    Public Corner1 As String    '1コーナー+1+1  1333-1397  管理
    Public Syukaisu1 As String    '1コーナー集 ･集 * 1  1333-1400  管理
    Public Jyuni1 As String    '1コーナー･位 ･位 * 1  1333-1399  管理


    Public Corner2 As String    '2コーナー+1+1  1334-1397  管理
    Public Syukaisu2 As String    '2コーナー集 ･集 * 1  1334-1400  管理
    Public Jyuni2 As String    '2コーナー･位 ･位 * 1  1334-1399  管理
    Public Corner3 As String    '3コーナー+1+1  1335-1397  管理
    Public Syukaisu3 As String    '3コーナー集 ･集 * 1  1335-1400  管理
    Public Jyuni3 As String    '3コーナー･位 ･位 * 1  1335-1399  管理
    Public Corner4 As String    '4コーナー+1+1  1336-1397  管理
    Public Syukaisu4 As String    '4コーナー集 ･集 * 1  1336-1400  管理
    Public Jyuni4 As String    '4コーナー･位 ･位 * 1  1336-1399  管理
    '備考 51 調教タイムレコード更新区分 9 1373 1   ※１
    Public RecordUpKubun As String    '51 調教タイムレコード更新区分 9 1373 1   ※１

    ''' <summary>
    ''' The race key is year, month-day, course code, meeting number, day number and race number.
    ''' The names start lower-case, unlike the fields.
    ''' </summary>
    Public Shared Function GetKeys() As String()
        Return New String() {"year", "monthDay", "jyoCD", "kaiji", "nichiji", "raceNum"}
    End Function

    ''' <summary>
    ''' Kaiji and Nichiji are inserted raw, so zero padding stays, e.g. "03回". Year "2002" with
    ''' MonthDay "0623" gives "2002年06月23日" before the weekday in brackets. A MonthDay shorter than
    ''' four characters makes Substring throw.
    ''' </summary>
    Public Function EditRaceDate() As String
        Return Me.Year & "年" & Me.MonthDay.Substring(0, 2) & "月" & Me.MonthDay.Substring(2, 2) & "日" & "（" & CodeWeekday.Value(Me.YoubiCD, EnumWeekday.Mode1) & "）" & Me.Kaiji & "回" & CodeCourse.Value(Me.JyoCD, EnumCourse.Mode2) & Me.Nichiji & "日目"
    End Function

    ''' <summary>
    ''' Builds the name from the ten-character short name. With no short name, only the condition
    ''' text for JyokenCD5 is returned. A grade code of blank or "E" shows the condition in brackets
    ''' instead of the grade.
    ''' </summary>
    Public Function EditRaceName1() As String
        If String.IsNullOrEmpty(Me.Ryakusyo10) Then
            'レース名略称10文字が無い場合
            Return CodeJyoken.Value(Me.JyokenCD5, EnumJyoken.Mode2)
        Else
            '重賞グレードコードが' 'でも'E'でもない場合
            If Me.GradeCD <> " " And Me.GradeCD <> "E" Then
                Return Me.Ryakusyo10 & "(" & CodeGrade.Value(Me.GradeCD, EnumGrade.Mode1) & ")"
            Else
                Return Me.Ryakusyo10 & "(" & CodeJyoken.Value(Me.JyokenCD5, EnumJyoken.Mode1) & ")"
            End If
        End If
    End Function

    ''' <summary>
    ''' Builds the full name as subtitle, a space, then main title, so an empty Fukudai leaves a
    ''' leading space. The grade uses Mode2, and the condition text uses Mode3 whether or not a
    ''' title exists.
    ''' </summary>
    Public Function EditRaceName2() As String
        If String.IsNullOrEmpty(Me.Hondai) Then
            'レース名本題が無い場合
            Return CodeJyoken.Value(Me.JyokenCD5, EnumJyoken.Mode3)
        Else
            '重賞グレードコードが' 'でも'E'でもない場合
            If Me.GradeCD <> " " And Me.GradeCD <> "E" Then
                Return Me.Fukudai & " " & Me.Hondai & "(" & CodeGrade.Value(Me.GradeCD, EnumGrade.Mode2) & ")"
            Else
                Return Me.Fukudai & " " & Me.Hondai & "(" & CodeJyoken.Value(Me.JyokenCD5, EnumJyoken.Mode3) & ")"
            End If
        End If
    End Function

    ''' <summary>
    ''' Follows the same rules as EditRaceName1, applied to the three-character short name.
    ''' </summary>
    Public Function EditRaceName3() As String
        If String.IsNullOrEmpty(Me.Ryakusyo3) Then
            'レース名略称3文字が無い場合
            Return CodeJyoken.Value(Me.JyokenCD5, EnumJyoken.Mode2)
        Else
            '重賞グレードコードが' 'でも'E'でもない場合
            If Me.GradeCD <> " " And Me.GradeCD <> "E" Then
                Return Me.Ryakusyo3 & "(" & CodeGrade.Value(Me.GradeCD, EnumGrade.Mode1) & ")"
            Else
                Return Me.Ryakusyo3 & "(" & CodeJyoken.Value(Me.JyokenCD5, EnumJyoken.Mode1) & ")"
            End If
        End If
    End Function

    ''' <summary>
    ''' Follows the same rules as EditRaceName1, applied to the six-character short name.
    ''' </summary>
    Public Function EditRaceName4() As String
        If String.IsNullOrEmpty(Me.Ryakusyo6) Then
            'レース名略称6文字が無い場合
            Return CodeJyoken.Value(Me.JyokenCD5, EnumJyoken.Mode2)
        Else
            '重賞グレードコードが' 'でも'E'でもない場合
            If Me.GradeCD <> " " And Me.GradeCD <> "E" Then
                Return Me.Ryakusyo6 & "(" & CodeGrade.Value(Me.GradeCD, EnumGrade.Mode1) & ")"
            Else
                Return Me.Ryakusyo6 & "(" & CodeJyoken.Value(Me.JyokenCD5, EnumJyoken.Mode1) & ")"
            End If
        End If
    End Function

    ''' <summary>
    ''' Track text and distance are joined with no separator, so a Kyori of "2200" is appended
    ''' exactly as stored.
    ''' </summary>
    Public Function EditTrack() As String
        '<関連コード>場所区分(距離区分)
        Return CodeTrack.Value(Me.TrackCD, EnumTrack.Mode1) & Me.Kyori
    End Function

    ''' <summary>
    ''' Places with a zero amount are dropped without any marker, so the text does not show which
    ''' place an amount belongs to. If every amount is zero, the result is just "本賞金: ". Each shown
    ''' amount keeps a trailing space.
    ''' </summary>
    Public Function EditHonSyokin() As String
        Dim honsyokin = "本賞金: "
        Dim sum As Integer = 0

        ' CInt throws InvalidCastException on blank or non-numeric text, so every Honsyokin field
        ' must hold digits.
        sum = CInt(Me.Honsyokin1)
        ' sum / 100 is a Double. The #,##0 format rounds it to a whole number with thousands
        ' separators: 12000 gives "120万", and 123456 gives "1,235万".
        If sum <> 0 Then honsyokin = honsyokin & String.Format("{0:#,##0}万 ", sum / 100)

        sum = CInt(Me.Honsyokin2)
        If sum <> 0 Then honsyokin = honsyokin & String.Format("{0:#,##0}万 ", sum / 100)

        sum = CInt(Me.Honsyokin3)
        If sum <> 0 Then honsyokin = honsyokin & String.Format("{0:#,##0}万 ", sum / 100)

        sum = CInt(Me.Honsyokin4)
        If sum <> 0 Then honsyokin = honsyokin & String.Format("{0:#,##0}万 ", sum / 100)

        sum = CInt(Me.Honsyokin5)
        If sum <> 0 Then honsyokin = honsyokin & String.Format("{0:#,##0}万 ", sum / 100)

        sum = CInt(Me.Honsyokin6)
        If sum <> 0 Then honsyokin = honsyokin & String.Format("{0:#,##0}万 ", sum / 100)

        sum = CInt(Me.Honsyokin7)
        If sum <> 0 Then honsyokin = honsyokin & String.Format("{0:#,##0}万 ", sum / 100)

        Return honsyokin
    End Function

    ''' <summary>
    ''' The Mode6 track type picks the going code: exactly "T" or "J" uses SibaBabaCD, and any other
    ''' value, including empty, uses DirtBabaCD.
    ''' </summary>
    Public Function EditBabaJyotai() As String
        Dim trackType As String
        Dim babaJyotai As String = ""

        trackType = CodeTrack.Value(Me.TrackCD, EnumTrack.Mode6)
        If trackType.Equals("T") Or trackType.Equals("J") Then
            babaJyotai = CodeBaba.Value(Me.SibaBabaCD, EnumBaba.Mode1)
        Else
            babaJyotai = CodeBaba.Value(Me.DirtBabaCD, EnumBaba.Mode1)
        End If

        Return babaJyotai

    End Function

    ''' <summary>
    ''' Skips slots equal to exactly "000" and joins the rest with "-": "125", "118", "000" gives
    ''' "12.5-11.8". If all slots are "000", the result is an empty string.
    ''' </summary>
    Public Function EditLapTime() As String
        Dim lapTime As String = ""

        ' Equals is called on the field itself, so a LapTime left as Nothing throws
        ' NullReferenceException.
        If LapTime1.Equals("000") = False Then
            ' The pattern puts a point before the third digit of each match, so "125" becomes
            ' "12.5".
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime1, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime2.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime2, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime3.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime3, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime4.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime4, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime5.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime5, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime6.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime6, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime7.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime7, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime8.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime8, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime9.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime9, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime10.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime10, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime11.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime11, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime12.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime12, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime13.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime13, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime14.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime14, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime15.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime15, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime16.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime16, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime17.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime17, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime18.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime18, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime19.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime19, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime20.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime20, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime21.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime21, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime22.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime22, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime23.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime23, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime24.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime24, "(\d\d)(\d)", "$1.$2") & "-"
        End If
        If LapTime25.Equals("000") = False Then
            lapTime = lapTime & Text.RegularExpressions.Regex.Replace(Me.LapTime25, "(\d\d)(\d)", "$1.$2") & "-"
        End If

        ' Removes the separator added after the last kept lap. If no lap was kept, the string
        ' stays empty.
        If lapTime.EndsWith("-") Then lapTime = lapTime.Remove(lapTime.Length - 1, 1)

        Return lapTime
    End Function

End Structure
End Namespace
