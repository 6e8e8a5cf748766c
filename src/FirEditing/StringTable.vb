' Declares two small enums and a table of shared getters, each returning a string stored under a
' fixed integer key. Each GetStringNNNN reads slot NNNN of the shared Cache array and calls
' DecodeAndCache only when that slot is Nothing, because the two-argument If evaluates its second
' operand only then. The getters share no state besides Cache and can be called in any order.
' Cache must already be an array of at least 4135 elements, since the highest slot read is 4134.
' Across the 90 getters, each call's second argument plus its third equals the next getter's
' second argument, running from 407340 up to 416658.
Namespace FirEditing
    ''' <summary>
    ''' ToggleMode uses the default Integer underlying type, so Disabled is 0 and Enabled is 1. The
    ''' colon-separated single-line form declares the same members as one member per line would.
    ''' </summary>
    Public Enum ToggleMode : Disabled : Enabled : End Enum
    ''' <summary>
    ''' Primary, Secondary and Tertiary take the values 0, 1 and 2 in declaration order. Inserting
    ''' or reordering a member changes the numeric value of every member after it, including any
    ''' value already stored as a number.
    ''' </summary>
    Public Enum ResultCode : Primary : Secondary : Tertiary : End Enum
End Namespace
Namespace App.Strings
Partial Friend Class StringTable
''' <summary>
''' Cache is declared without a size and is not allocated in this class, so it stays Nothing until
''' something assigns it. The getters index it directly. If it is still Nothing they throw
''' NullReferenceException, and if it is shorter than the slot they read they throw
''' IndexOutOfRangeException, in both cases before DecodeAndCache is ever reached.
''' </summary>
Friend Shared Cache() As String
    ''' <summary>
    ''' This getter follows the same pattern as all the others: its number is both the Cache slot it
    ''' reads and the first argument it passes to DecodeAndCache.
    ''' </summary>
    Public Shared Function GetString4045() As String
        ' If returns Cache(4045) unchanged when it is not Nothing. On that path DecodeAndCache is
        ' not called at all, so its arguments are not even evaluated. Otherwise the result of
        ' DecodeAndCache(4045, 407340, 808) is returned as is.
        Return If(Cache(4045), DecodeAndCache(4045, 407340, 808))
    End Function
    Public Shared Function GetString4046() As String
        ' Chain example: GetString4045 passes 407340 and 808, and 407340 + 808 = 408148, the
        ' second argument here. Then 408148 + 840 = 408988, which is the second argument of
        ' GetString4047.
        Return If(Cache(4046), DecodeAndCache(4046, 408148, 840))
    End Function
    Public Shared Function GetString4047() As String
        Return If(Cache(4047), DecodeAndCache(4047, 408988, 488))
    End Function
    Public Shared Function GetString4048() As String
        ' 1408 is the largest third argument in the table. Following the chain, 409476 + 1408 =
        ' 410884, which is exactly the second argument GetString4049 passes.
        Return If(Cache(4048), DecodeAndCache(4048, 409476, 1408))
    End Function
    Public Shared Function GetString4049() As String
        Return If(Cache(4049), DecodeAndCache(4049, 410884, 52))
    End Function
    Public Shared Function GetString4050() As String
        Return If(Cache(4050), DecodeAndCache(4050, 410936, 247))
    End Function
    Public Shared Function GetString4051() As String
        Return If(Cache(4051), DecodeAndCache(4051, 411183, 153))
    End Function
    Public Shared Function GetString4052() As String
        Return If(Cache(4052), DecodeAndCache(4052, 411336, 178))
    End Function
    Public Shared Function GetString4053() As String
        Return If(Cache(4053), DecodeAndCache(4053, 411514, 107))
    End Function
    Public Shared Function GetString4054() As String
        Return If(Cache(4054), DecodeAndCache(4054, 411621, 225))
    End Function
    Public Shared Function GetString4055() As String
        Return If(Cache(4055), DecodeAndCache(4055, 411846, 67))
    End Function
    Public Shared Function GetString4056() As String
        Return If(Cache(4056), DecodeAndCache(4056, 411913, 94))
    End Function
    Public Shared Function GetString4057() As String
        Return If(Cache(4057), DecodeAndCache(4057, 412007, 40))
    End Function
    Public Shared Function GetString4058() As String
        Return If(Cache(4058), DecodeAndCache(4058, 412047, 182))
    End Function
    Public Shared Function GetString4059() As String
        Return If(Cache(4059), DecodeAndCache(4059, 412229, 40))
    End Function
    Public Shared Function GetString4060() As String
        Return If(Cache(4060), DecodeAndCache(4060, 412269, 78))
    End Function
    Public Shared Function GetString4061() As String
        Return If(Cache(4061), DecodeAndCache(4061, 412347, 187))
    End Function
    Public Shared Function GetString4062() As String
        Return If(Cache(4062), DecodeAndCache(4062, 412534, 32))
    End Function
    Public Shared Function GetString4063() As String
        Return If(Cache(4063), DecodeAndCache(4063, 412566, 90))
    End Function
    Public Shared Function GetString4064() As String
        Return If(Cache(4064), DecodeAndCache(4064, 412656, 143))
    End Function
    Public Shared Function GetString4065() As String
        Return If(Cache(4065), DecodeAndCache(4065, 412799, 36))
    End Function
    Public Shared Function GetString4066() As String
        Return If(Cache(4066), DecodeAndCache(4066, 412835, 159))
    End Function
    Public Shared Function GetString4067() As String
        Return If(Cache(4067), DecodeAndCache(4067, 412994, 23))
    End Function
    Public Shared Function GetString4068() As String
        Return If(Cache(4068), DecodeAndCache(4068, 413017, 108))
    End Function
    Public Shared Function GetString4069() As String
        ' The chain continues here, with 413125 + 410 = 413535, the second argument in
        ' GetString4070. Changing either number here without adjusting the neighbours breaks that
        ' equality.
        Return If(Cache(4069), DecodeAndCache(4069, 413125, 410))
    End Function
    Public Shared Function GetString4070() As String
        Return If(Cache(4070), DecodeAndCache(4070, 413535, 89))
    End Function
    Public Shared Function GetString4071() As String
        Return If(Cache(4071), DecodeAndCache(4071, 413624, 90))
    End Function
    Public Shared Function GetString4072() As String
        Return If(Cache(4072), DecodeAndCache(4072, 413714, 160))
    End Function
    Public Shared Function GetString4073() As String
        Return If(Cache(4073), DecodeAndCache(4073, 413874, 125))
    End Function
    Public Shared Function GetString4074() As String
        Return If(Cache(4074), DecodeAndCache(4074, 413999, 208))
    End Function
    Public Shared Function GetString4075() As String
        Return If(Cache(4075), DecodeAndCache(4075, 414207, 178))
    End Function
    Public Shared Function GetString4076() As String
        Return If(Cache(4076), DecodeAndCache(4076, 414385, 93))
    End Function
    Public Shared Function GetString4077() As String
        Return If(Cache(4077), DecodeAndCache(4077, 414478, 99))
    End Function
    Public Shared Function GetString4078() As String
        Return If(Cache(4078), DecodeAndCache(4078, 414577, 206))
    End Function
    Public Shared Function GetString4079() As String
        Return If(Cache(4079), DecodeAndCache(4079, 414783, 38))
    End Function
    Public Shared Function GetString4080() As String
        Return If(Cache(4080), DecodeAndCache(4080, 414821, 37))
    End Function
    Public Shared Function GetString4081() As String
        Return If(Cache(4081), DecodeAndCache(4081, 414858, 184))
    End Function
    Public Shared Function GetString4082() As String
        Return If(Cache(4082), DecodeAndCache(4082, 415042, 48))
    End Function
    Public Shared Function GetString4083() As String
        Return If(Cache(4083), DecodeAndCache(4083, 415090, 483))
    End Function
    Public Shared Function GetString4084() As String
        Return If(Cache(4084), DecodeAndCache(4084, 415573, 29))
    End Function
    Public Shared Function GetString4085() As String
        Return If(Cache(4085), DecodeAndCache(4085, 415602, 93))
    End Function
    Public Shared Function GetString4086() As String
        Return If(Cache(4086), DecodeAndCache(4086, 415695, 66))
    End Function
    Public Shared Function GetString4087() As String
        ' From this getter onward the third arguments are mostly small, such as 9, 26, 11 and 7.
        ' The chain still holds: 415761 + 9 = 415770, which GetString4088 uses.
        Return If(Cache(4087), DecodeAndCache(4087, 415761, 9))
    End Function
    Public Shared Function GetString4088() As String
        Return If(Cache(4088), DecodeAndCache(4088, 415770, 26))
    End Function
    Public Shared Function GetString4089() As String
        Return If(Cache(4089), DecodeAndCache(4089, 415796, 11))
    End Function
    Public Shared Function GetString4090() As String
        Return If(Cache(4090), DecodeAndCache(4090, 415807, 7))
    End Function
    Public Shared Function GetString4091() As String
        Return If(Cache(4091), DecodeAndCache(4091, 415814, 6))
    End Function
    Public Shared Function GetString4092() As String
        Return If(Cache(4092), DecodeAndCache(4092, 415820, 5))
    End Function
    Public Shared Function GetString4093() As String
        Return If(Cache(4093), DecodeAndCache(4093, 415825, 7))
    End Function
    Public Shared Function GetString4094() As String
        Return If(Cache(4094), DecodeAndCache(4094, 415832, 7))
    End Function
    Public Shared Function GetString4095() As String
        ' The third argument is 1, the smallest in the table. Here 415839 + 1 = 415840, the second
        ' argument of GetString4096.
        Return If(Cache(4095), DecodeAndCache(4095, 415839, 1))
    End Function
    Public Shared Function GetString4096() As String
        Return If(Cache(4096), DecodeAndCache(4096, 415840, 18))
    End Function
    Public Shared Function GetString4097() As String
        Return If(Cache(4097), DecodeAndCache(4097, 415858, 11))
    End Function
    Public Shared Function GetString4098() As String
        Return If(Cache(4098), DecodeAndCache(4098, 415869, 54))
    End Function
    Public Shared Function GetString4099() As String
        Return If(Cache(4099), DecodeAndCache(4099, 415923, 63))
    End Function
    Public Shared Function GetString4100() As String
        Return If(Cache(4100), DecodeAndCache(4100, 415986, 34))
    End Function
    Public Shared Function GetString4101() As String
        Return If(Cache(4101), DecodeAndCache(4101, 416020, 13))
    End Function
    Public Shared Function GetString4102() As String
        Return If(Cache(4102), DecodeAndCache(4102, 416033, 48))
    End Function
    Public Shared Function GetString4103() As String
        Return If(Cache(4103), DecodeAndCache(4103, 416081, 9))
    End Function
    Public Shared Function GetString4104() As String
        Return If(Cache(4104), DecodeAndCache(4104, 416090, 15))
    End Function
    Public Shared Function GetString4105() As String
        Return If(Cache(4105), DecodeAndCache(4105, 416105, 16))
    End Function
    Public Shared Function GetString4106() As String
        Return If(Cache(4106), DecodeAndCache(4106, 416121, 15))
    End Function
    Public Shared Function GetString4107() As String
        Return If(Cache(4107), DecodeAndCache(4107, 416136, 10))
    End Function
    Public Shared Function GetString4108() As String
        Return If(Cache(4108), DecodeAndCache(4108, 416146, 9))
    End Function
    Public Shared Function GetString4109() As String
        Return If(Cache(4109), DecodeAndCache(4109, 416155, 22))
    End Function
    Public Shared Function GetString4110() As String
        Return If(Cache(4110), DecodeAndCache(4110, 416177, 11))
    End Function
    Public Shared Function GetString4111() As String
        Return If(Cache(4111), DecodeAndCache(4111, 416188, 7))
    End Function
    Public Shared Function GetString4112() As String
        Return If(Cache(4112), DecodeAndCache(4112, 416195, 17))
    End Function
    Public Shared Function GetString4113() As String
        Return If(Cache(4113), DecodeAndCache(4113, 416212, 7))
    End Function
    Public Shared Function GetString4114() As String
        Return If(Cache(4114), DecodeAndCache(4114, 416219, 9))
    End Function
    Public Shared Function GetString4115() As String
        Return If(Cache(4115), DecodeAndCache(4115, 416228, 23))
    End Function
    Public Shared Function GetString4116() As String
        Return If(Cache(4116), DecodeAndCache(4116, 416251, 9))
    End Function
    Public Shared Function GetString4117() As String
        Return If(Cache(4117), DecodeAndCache(4117, 416260, 25))
    End Function
    Public Shared Function GetString4118() As String
        Return If(Cache(4118), DecodeAndCache(4118, 416285, 16))
    End Function
    Public Shared Function GetString4119() As String
        Return If(Cache(4119), DecodeAndCache(4119, 416301, 23))
    End Function
    Public Shared Function GetString4120() As String
        Return If(Cache(4120), DecodeAndCache(4120, 416324, 10))
    End Function
    Public Shared Function GetString4121() As String
        Return If(Cache(4121), DecodeAndCache(4121, 416334, 12))
    End Function
    Public Shared Function GetString4122() As String
        Return If(Cache(4122), DecodeAndCache(4122, 416346, 15))
    End Function
    Public Shared Function GetString4123() As String
        Return If(Cache(4123), DecodeAndCache(4123, 416361, 6))
    End Function
    Public Shared Function GetString4124() As String
        Return If(Cache(4124), DecodeAndCache(4124, 416367, 10))
    End Function
    Public Shared Function GetString4125() As String
        Return If(Cache(4125), DecodeAndCache(4125, 416377, 5))
    End Function
    Public Shared Function GetString4126() As String
        ' 137 is an isolated larger value among small ones. The sum still lines up: 416382 + 137 =
        ' 416519, the second argument in GetString4127.
        Return If(Cache(4126), DecodeAndCache(4126, 416382, 137))
    End Function
    Public Shared Function GetString4127() As String
        Return If(Cache(4127), DecodeAndCache(4127, 416519, 11))
    End Function
    Public Shared Function GetString4128() As String
        Return If(Cache(4128), DecodeAndCache(4128, 416530, 22))
    End Function
    Public Shared Function GetString4129() As String
        Return If(Cache(4129), DecodeAndCache(4129, 416552, 24))
    End Function
    Public Shared Function GetString4130() As String
        Return If(Cache(4130), DecodeAndCache(4130, 416576, 36))
    End Function
    Public Shared Function GetString4131() As String
        Return If(Cache(4131), DecodeAndCache(4131, 416612, 6))
    End Function
    Public Shared Function GetString4132() As String
        ' The third argument is 2, giving 416618 + 2 = 416620, which is where GetString4133 starts
        ' its pair.
        Return If(Cache(4132), DecodeAndCache(4132, 416618, 2))
    End Function
    Public Shared Function GetString4133() As String
        Return If(Cache(4133), DecodeAndCache(4133, 416620, 27))
    End Function
    ''' <summary>
    ''' The last getter reads the highest slot, 4134, which is why Cache needs at least 4135
    ''' elements.
    ''' </summary>
    Public Shared Function GetString4134() As String
        ' 416647 + 11 = 416658 ends the chain in this class. A getter appended after this one
        ' would continue from 416658 to keep the same pattern, and would read slot 4135, so Cache
        ' would then need at least 4136 elements.
        Return If(Cache(4134), DecodeAndCache(4134, 416647, 11))
    End Function
End Class
End Namespace
