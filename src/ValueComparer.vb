''' <summary>
''' Static three-way comparisons for strings, decimals, integers, longs and DateTime values, each
''' giving the sign of A relative to B. Every comparer except the string one returns exactly -1, 0
''' or 1. The two DateTime comparers check calendar fields from largest to smallest and stop at the
''' first one that differs. One goes down to milliseconds, and the other stops at the day.
''' </summary>
Public Class ValueComparer
    Public Shared Function CompareStr(ByRef strA As String, ByRef strB As String) As Integer
        CompareStr = 0
        ' String.Compare uses the current culture and may return any negative or positive value,
        ' not only -1 or 1. The zero assigned above is always overwritten.
        CompareStr = String.Compare(strA, strB)
    End Function
    Public Shared Function CompareDec(ByRef decA As Decimal, ByRef decB As Decimal) As Integer
        CompareDec = 0
        ' The sign of Decimal.Compare is reduced to exactly 1 or -1. Equal values such as 1.0 and
        ' 1.00 keep the initial 0.
        If Decimal.Compare(decA, decB) > 0 Then CompareDec = 1
        If Decimal.Compare(decA, decB) < 0 Then CompareDec = -1
    End Function
    Public Shared Function CompareByte(ByRef byteA As Integer, ByRef byteB As Integer) As Integer
        CompareByte = 0
        If byteA > byteB Then CompareByte = 1
        If byteA < byteB Then CompareByte = -1
    End Function
    Public Shared Function CompareInt(ByRef intA As Integer, ByRef intB As Integer) As Integer
        CompareInt = 0
        If intA > intB Then CompareInt = 1
        If intA < intB Then CompareInt = -1
    End Function
    Public Shared Function CompareLong(ByRef longA As Long, ByRef longB As Long) As Integer
        CompareLong = 0
        If longA > longB Then CompareLong = 1
        If longA < longB Then CompareLong = -1
    End Function

    Public Shared Function CompareDT(ByRef dtA As DateTime, ByRef dtB As DateTime) As Integer
        ' The result stays 0 when every field from year to millisecond matches. Sub-millisecond
        ' ticks and Kind are ignored, so 10:00:00.0004 and 10:00:00.0001 compare equal.
        CompareDT = 0
        If dtA.Year > dtB.Year Then CompareDT = 1 : Return CompareDT
        If dtA.Year < dtB.Year Then CompareDT = -1 : Return CompareDT

        If dtA.Month > dtB.Month Then CompareDT = 1 : Return CompareDT
        If dtA.Month < dtB.Month Then CompareDT = -1 : Return CompareDT

        If dtA.Day > dtB.Day Then CompareDT = 1 : Return CompareDT
        If dtA.Day < dtB.Day Then CompareDT = -1 : Return CompareDT

        If dtA.Hour > dtB.Hour Then CompareDT = 1 : Return CompareDT
        If dtA.Hour < dtB.Hour Then CompareDT = -1 : Return CompareDT

        If dtA.Minute > dtB.Minute Then CompareDT = 1 : Return CompareDT
        If dtA.Minute < dtB.Minute Then CompareDT = -1 : Return CompareDT

        If dtA.Second > dtB.Second Then CompareDT = 1 : Return CompareDT
        If dtA.Second < dtB.Second Then CompareDT = -1 : Return CompareDT

        If dtA.Millisecond > dtB.Millisecond Then CompareDT = 1 : Return CompareDT
        If dtA.Millisecond < dtB.Millisecond Then CompareDT = -1 : Return CompareDT

    End Function


    Public Shared Function CompareD(ByRef dA As DateTime, ByRef dB As DateTime) As Integer
        ' Only year, month and day are compared. Two times on the same calendar day, such as 8:00
        ' and 23:59, return 0.
        CompareD = 0
        If dA.Year > dB.Year Then CompareD = 1 : Return CompareD
        If dA.Year < dB.Year Then CompareD = -1 : Return CompareD

        If dA.Month > dB.Month Then CompareD = 1 : Return CompareD
        If dA.Month < dB.Month Then CompareD = -1 : Return CompareD

        If dA.Day > dB.Day Then CompareD = 1 : Return CompareD
        If dA.Day < dB.Day Then CompareD = -1 : Return CompareD


    End Function

End Class
