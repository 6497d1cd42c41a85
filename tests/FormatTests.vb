Imports EveryDB.Code
Imports EveryDB.Struct

''' <summary>
''' Job 8, code to name, and job 9, display formatting of records.
''' </summary>
Public Class FormatTests

    ''' <summary>
    ''' Each code kind has its own table, and the mode argument chooses which name form is returned.
    ''' </summary>
    <Fact>
    Public Sub CodeValueGivesTheNameOfTheMode()
        Assert.Equal("東京", CodeCourse.Value("05", EnumCourse.Mode2))
        Assert.Equal("牡馬", CodeSex.Value("1", EnumSex.String))
        Assert.Equal("栗毛", CodeKeiro.Value("01", EnumKeiro.String))
    End Sub

    ''' <summary>
    ''' RACE is a structure, so SetValue on an unboxed variable would change only a temporary copy.
    ''' The fields are set on a boxed copy, which is then unboxed. Every lap is "000" except two, so
    ''' the result shows only the non-zero laps, with "125" giving 12.5.
    ''' </summary>
    <Fact>
    Public Sub RaceEditLapTimeSkipsEmptyLaps()
        Dim boxed As ValueType = New RACE
        For Each field In GetType(RACE).GetFields().Where(Function(f) f.Name.StartsWith("LapTime"))
            field.SetValue(boxed, "000")
        Next
        Dim race = CType(boxed, RACE)
        race.LapTime1 = "125"
        race.LapTime2 = "118"
        Assert.Equal("12.5-11.8", race.EditLapTime())
    End Sub

    ''' <summary>
    ''' Counts 1 to 3 stay separate and counts 4 to 6 are added: 4+5+6 gives 15.
    ''' </summary>
    <Fact>
    Public Sub UmaEditSeisekiMergesTheUnplacedCounts()
        Dim uma As New UMA With {.SogoChakukaisu1 = "3", .SogoChakukaisu2 = "2", .SogoChakukaisu3 = "1",
                                 .SogoChakukaisu4 = "4", .SogoChakukaisu5 = "5", .SogoChakukaisu6 = "6"}
        Assert.Equal("3-2-1-15", uma.EditSeiseki())
    End Sub

    ''' <summary>
    ''' With IJyoCD "4", the KakuteiJyuni of "00" is never read.
    ''' </summary>
    <Fact>
    Public Sub UmaRaceEditKakuteiJyuni()
        Assert.Equal("1着", New UMA_RACE With {.IJyoCD = "0", .KakuteiJyuni = "01"}.EditKakuteiJyuni())
        Assert.Equal("中止", New UMA_RACE With {.IJyoCD = "4", .KakuteiJyuni = "00"}.EditKakuteiJyuni())
    End Sub

    ''' <summary>
    ''' The cases cover plus, minus, a blank sign with a zero difference giving "(0)", and a blank
    ''' difference giving the weight alone.
    ''' </summary>
    <Fact>
    Public Sub UmaRaceEditBaTaijyu()
        Assert.Equal("480(+4)", New UMA_RACE With {.BaTaijyu = "480", .ZogenFugo = "+", .ZogenSa = "004"}.EditBaTaijyu())
        Assert.Equal("468(-12)", New UMA_RACE With {.BaTaijyu = "468", .ZogenFugo = "-", .ZogenSa = "012"}.EditBaTaijyu())
        Assert.Equal("470(0)", New UMA_RACE With {.BaTaijyu = "470", .ZogenFugo = " ", .ZogenSa = "000"}.EditBaTaijyu())
        Assert.Equal("470", New UMA_RACE With {.BaTaijyu = "470", .ZogenFugo = " ", .ZogenSa = "   "}.EditBaTaijyu())
    End Sub

    ''' <summary>
    ''' "0594" splits into minute 0, seconds 59 and tenth 4. "0000" returns before any Substring.
    ''' </summary>
    <Fact>
    Public Sub UmaRaceEditTime()
        Assert.Equal("1:23.4", New UMA_RACE With {.Time = "1234"}.EditTime())
        Assert.Equal("0:59.4", New UMA_RACE With {.Time = "0594"}.EditTime())
        Assert.Equal("", New UMA_RACE With {.Time = "0000"}.EditTime())
    End Sub

    ''' <summary>
    ''' Each corner of "00" is skipped, and the others go through CInt, which drops the leading
    ''' zero.
    ''' </summary>
    <Fact>
    Public Sub UmaRaceEditCornerJyuni()
        Assert.Equal("5-5-4-3", New UMA_RACE With {.Jyuni1c = "05", .Jyuni2c = "05", .Jyuni3c = "04", .Jyuni4c = "03"}.EditCornerJyuni())
        Assert.Equal("7-6", New UMA_RACE With {.Jyuni1c = "00", .Jyuni2c = "00", .Jyuni3c = "07", .Jyuni4c = "06"}.EditCornerJyuni())
    End Sub

    ''' <summary>
    ''' CInt("+005") gives 5, and 5/10 formatted with "0.0" gives "0.5" without a plus sign. A blank
    ''' value returns before CInt.
    ''' </summary>
    <Fact>
    Public Sub UmaRaceEditTimeDiff()
        Assert.Equal("0.5", New UMA_RACE With {.TimeDiff = "+005"}.EditTimeDiff())
        Assert.Equal("-0.3", New UMA_RACE With {.TimeDiff = "-003"}.EditTimeDiff())
        Assert.Equal("", New UMA_RACE With {.TimeDiff = "    "}.EditTimeDiff())
    End Sub

End Class
