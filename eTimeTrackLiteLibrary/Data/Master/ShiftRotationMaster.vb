Namespace Data.Master
    ''' <summary>A shift roster: daily, weekly or monthly rotation of shifts (slots 1-31) with its weekly offs.</summary>
    Public Class ShiftRotationMaster
        ''' <summary>
        ''' Every String here starts empty and every Integer starts at 0, while BeginDay and EndDay
        ''' read as Date.MinValue until set.
        ''' </summary>
        Public Property ShiftRotationMasterId As Integer
        Public Property ShiftRotationMasterName As String = ""
        Public Property ShiftRotationMasterType As String = ""
        ''' <summary>
        ''' BeginDay and EndDay are the only Date properties here, and nothing checks that BeginDay
        ''' comes before EndDay.
        ''' </summary>
        Public Property BeginDay As Date
        Public Property EndDay As Date
        ''' <summary>
        ''' SundayWeeklyOff, WeeklyOff1, SaturdayWeeklyOff and WeeklyOff2 are Integers rather than
        ''' Booleans, so nothing here rules out values other than 0 and 1.
        ''' </summary>
        Public Property SundayWeeklyOff As Integer
        Public Property WeeklyOff1 As Integer
        Public Property WhichDayWeeklyOff1 As String = ""
        Public Property SaturdayWeeklyOff As Integer
        Public Property WeeklyOff2 As Integer
        Public Property WhichDayWeeklyOff2 As String = ""
        ''' <summary>
        ''' WhichSaturDay and the two WhichDay strings are free text, and nothing here checks their
        ''' content against the weekly off settings.
        ''' </summary>
        Public Property WhichSaturDay As String = ""
        ''' <summary>
        ''' Shiftidlist is one string kept beside the 31 numbered ShiftId slots, and nothing in this
        ''' class keeps the string and the slots in step.
        ''' </summary>
        Public Property Shiftidlist As String = ""
        ''' <summary>
        ''' Day1 to Day31 are 31 fixed slots, so a rotation has at most 31 positions; code that
        ''' reads them by name must cover all 31, and unused slots stay empty strings.
        ''' </summary>
        Public Property Day1 As String = ""
        Public Property Day2 As String = ""
        Public Property Day3 As String = ""
        Public Property Day4 As String = ""
        Public Property Day5 As String = ""
        Public Property Day6 As String = ""
        Public Property Day7 As String = ""
        Public Property Day8 As String = ""
        Public Property Day9 As String = ""
        Public Property Day10 As String = ""
        Public Property Day11 As String = ""
        Public Property Day12 As String = ""
        Public Property Day13 As String = ""
        Public Property Day14 As String = ""
        Public Property Day15 As String = ""
        Public Property Day16 As String = ""
        Public Property Day17 As String = ""
        Public Property Day18 As String = ""
        Public Property Day19 As String = ""
        Public Property Day20 As String = ""
        Public Property Day21 As String = ""
        Public Property Day22 As String = ""
        Public Property Day23 As String = ""
        Public Property Day24 As String = ""
        Public Property Day25 As String = ""
        Public Property Day26 As String = ""
        Public Property Day27 As String = ""
        Public Property Day28 As String = ""
        Public Property Day29 As String = ""
        Public Property Day30 As String = ""
        Public Property Day31 As String = ""
        ''' <summary>
        ''' There are 31 ShiftId slots, the same count as the Day slots, but nothing here links
        ''' ShiftIdN to DayN, so any pairing rests with the caller; an unused slot reads 0, the same
        ''' as an unset id.
        ''' </summary>
        Public Property ShiftId1 As Integer
        Public Property ShiftId2 As Integer
        Public Property ShiftId3 As Integer
        Public Property ShiftId4 As Integer
        Public Property ShiftId5 As Integer
        Public Property ShiftId6 As Integer
        Public Property ShiftId7 As Integer
        Public Property ShiftId8 As Integer
        Public Property ShiftId9 As Integer
        Public Property ShiftId10 As Integer
        Public Property ShiftId11 As Integer
        Public Property ShiftId12 As Integer
        Public Property ShiftId13 As Integer
        Public Property ShiftId14 As Integer
        Public Property ShiftId15 As Integer
        Public Property ShiftId16 As Integer
        Public Property ShiftId17 As Integer
        Public Property ShiftId18 As Integer
        Public Property ShiftId19 As Integer
        Public Property ShiftId20 As Integer
        Public Property ShiftId21 As Integer
        Public Property ShiftId22 As Integer
        Public Property ShiftId23 As Integer
        Public Property ShiftId24 As Integer
        Public Property ShiftId25 As Integer
        Public Property ShiftId26 As Integer
        Public Property ShiftId27 As Integer
        Public Property ShiftId28 As Integer
        Public Property ShiftId29 As Integer
        Public Property ShiftId30 As Integer
        ''' <summary>
        ''' ShiftId31 is the last slot, so supporting more positions needs new properties in both
        ''' the Day and the ShiftId runs.
        ''' </summary>
        Public Property ShiftId31 As Integer
    End Class
End Namespace
