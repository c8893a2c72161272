''' <summary>
''' Pins down the results ValueComparer gives. String comparison is checked only for sign. The
''' numeric and DateTime comparisons must return exactly -1, 0 or 1. DateTime comparison works to
''' the millisecond and ignores Kind. CompareD looks only at the calendar date.
''' </summary>
Public Class ValueComparerTests
    <Fact>
    Public Sub CompareStrGivesTheSign()
        Assert.True(ValueComparer.CompareStr("apple", "banana") < 0)
        Assert.Equal(0, ValueComparer.CompareStr("apple", "apple"))
        Assert.True(ValueComparer.CompareStr("banana", "apple") > 0)
    End Sub

    <Fact>
    Public Sub CompareStrPutsNothingBeforeEmpty()
        ' Nothing must sort strictly before the empty string, so the two are not treated as equal.
        Assert.True(ValueComparer.CompareStr(Nothing, "") < 0)
    End Sub

    <Fact>
    Public Sub CompareNumbersGiveMinusOneZeroOrOne()
        Assert.Equal(-1, ValueComparer.CompareDec(1.5D, 2.25D))
        ' Decimal scale is ignored: 1.0 and 1.00 are the same value.
        Assert.Equal(0, ValueComparer.CompareDec(1.0D, 1.00D))
        Assert.Equal(1, ValueComparer.CompareDec(-1D, -3.5D))
        Dim byteA As Byte = 7
        Dim byteB As Byte = 200
        Assert.Equal(-1, ValueComparer.CompareByte(byteA, byteB))
        Assert.Equal(0, ValueComparer.CompareByte(byteA, byteA))
        Assert.Equal(1, ValueComparer.CompareByte(byteB, byteA))
        Assert.Equal(-1, ValueComparer.CompareInt(-5, 3))
        Assert.Equal(0, ValueComparer.CompareInt(42, 42))
        ' The extreme values check that the sign stays correct across the full Integer range.
        Assert.Equal(1, ValueComparer.CompareInt(Integer.MaxValue, Integer.MinValue))
        Assert.Equal(-1, ValueComparer.CompareLong(Long.MinValue, Long.MaxValue))
        Assert.Equal(0, ValueComparer.CompareLong(5000000000L, 5000000000L))
        Assert.Equal(1, ValueComparer.CompareLong(5000000001L, 5000000000L))
    End Sub

    <Fact>
    Public Sub CompareDTGivesTheSign()
        Assert.Equal(-1, ValueComparer.CompareDT(#3/9/2025 10:00:00 AM#, #3/9/2025 10:00:01 AM#))
        Assert.Equal(0, ValueComparer.CompareDT(#3/9/2025 10:00:00 AM#, #3/9/2025 10:00:00 AM#))
        Assert.Equal(1, ValueComparer.CompareDT(#3/9/2025 10:01:00 AM#, #3/9/2025 10:00:59 AM#))
    End Sub

    <Fact>
    Public Sub CompareDTRules()
        Assert.Equal(1, ValueComparer.CompareDT(#1/1/2026#, #12/31/2025#))
        Dim baseTime As New DateTime(2025, 3, 9, 10, 0, 0, 500)
        Assert.Equal(-1, ValueComparer.CompareDT(baseTime, baseTime.AddMilliseconds(1)))
        ' With 10,000 ticks per millisecond, both times still fall within the 500 ms mark, so
        ' sub-millisecond ticks must compare equal.
        Assert.Equal(0, ValueComparer.CompareDT(baseTime.AddTicks(1), baseTime.AddTicks(9999)))
        Dim utcTime As DateTime = DateTime.SpecifyKind(baseTime, DateTimeKind.Utc)
        Dim localTime As DateTime = DateTime.SpecifyKind(baseTime, DateTimeKind.Local)
        ' Same ticks with different Kind must compare equal, so no time-zone conversion is
        ' expected.
        Assert.Equal(0, ValueComparer.CompareDT(utcTime, localTime))
    End Sub

    <Fact>
    Public Sub CompareDIgnoresTheTimeOfDay()
        Assert.Equal(-1, ValueComparer.CompareD(#3/8/2025 11:00:00 PM#, #3/9/2025 1:00:00 AM#))
        Assert.Equal(0, ValueComparer.CompareD(#3/9/2025 11:00:00 PM#, #3/9/2025 1:00:00 AM#))
        ' The date part alone decides across a year boundary, even when the earlier date has the
        ' later time of day.
        Assert.Equal(1, ValueComparer.CompareD(#1/1/2026#, #12/31/2025 11:00:00 PM#))
    End Sub
End Class
