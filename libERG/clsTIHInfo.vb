Public Class clsTIHInfo

    Public Circumstance As String = ""

    Public SmallIsolateI As String = ""
    Public SmallIsolateM As String = ""
    Public SmallDayProtectI As String = ""
    Public SmallDayProtectM As String = ""
    Public SmallNightProtectI As String = ""
    Public SmallNightProtectM As String = ""

    Public LargeIsolateI As String = ""
    Public LargeIsolateM As String = ""
    Public LargeDayProtectI As String = ""
    Public LargeDayProtectM As String = ""
    Public LargeNightProtectI As String = ""
    Public LargeNightProtectM As String = ""

End Class
