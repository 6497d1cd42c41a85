' Declares enumerations whose members carry only positional names, so each member's underlying
' Integer is its zero-based position: Mode1 is 0, Mode2 is 1, and so on. Inserting or reordering
' members shifts every later value and any stored number derived from it.
Namespace Code
    Public Enum EnumBaba
        Mode1
        Mode2
        Mode3
        Mode4
    End Enum
    Public Enum EnumChakusa
        Mode1
        Mode2
        Mode3
        Mode4
        Mode5
    End Enum
    Public Enum EnumCourse
        Mode1
        Mode2
        Mode3
        Mode4
        Mode5
        Mode6
    End Enum
    Public Enum EnumGrade
        Mode1
        Mode2
        Mode3
    End Enum
    Public Enum EnumHinsyu
        Mode1
        Mode2
    End Enum
    Public Enum EnumIjyo
        Mode1
        Mode2
        Mode3
        Mode4
    End Enum
    Public Enum EnumJyoken
        Mode1
        Mode2
        Mode3
        Mode4
    End Enum
    Public Enum EnumJyuryo
        Mode1
        Mode2
    End Enum
    Public Enum EnumKeiro
        Mode1
        Mode2
        Mode3
        Mode4
        ''' <summary>
        ''' [String] is an alias equal to Mode2, value 1, not a fifth value, so Mode3 and Mode4 keep
        ''' 2 and 3. Enum.ToString on 1 may return either name.
        ''' </summary>
        [String] = Mode2
    End Enum
    Public Enum EnumKigo
        Mode1
        Mode2
    End Enum
    Public Enum EnumMinarai
        Mode1
        Mode2
    End Enum
    Public Enum EnumSex
        Mode1
        Mode2
        Mode3
        Mode4
        [String] = Mode2
    End Enum
    Public Enum EnumSikaku
        ''' <summary>
        ''' The only member is 0, which is also the default of any unassigned EnumSikaku.
        ''' </summary>
        Mode1
    End Enum
    Public Enum EnumSyubetu
        Mode1
        Mode2
        Mode3
        Mode4
        Mode5
    End Enum
    Public Enum EnumTenko
        Mode1
        Mode2
    End Enum
    Public Enum EnumTozai
        Mode1
        Mode2
        Mode3
        Mode4
    End Enum
    Public Enum EnumTrack
        Mode1
        Mode2
        Mode3
        Mode4
        Mode5
        Mode6
    End Enum
    Public Enum EnumUmakigo
        Mode1
        Mode2
    End Enum
    Public Enum EnumWeekday
        Mode1
        Mode2
        Mode3
        Mode4
        Mode5
    End Enum
End Namespace
