''' <summary>
''' Prints one sample result from each ValueComparer method to the console, with the arguments
''' written out in the label, so the sign each comparison gives can be checked by eye.
''' </summary>
Module Program
    Sub Main()
        Console.WriteLine("CompareStr(""apple"", ""banana"") = " & ValueComparer.CompareStr("apple", "banana"))
        Console.WriteLine("CompareDec(1.0, 1.00) = " & ValueComparer.CompareDec(1.0D, 1.00D))
        Console.WriteLine("CompareByte(200, 7) = " & ValueComparer.CompareByte(200, 7))
        Console.WriteLine("CompareInt(-5, 3) = " & ValueComparer.CompareInt(-5, 3))
        Console.WriteLine("CompareLong(5000000001, 5000000000) = " & ValueComparer.CompareLong(5000000001L, 5000000000L))
        Console.WriteLine("CompareDT(2025-03-09 10:00:00.500, 2025-03-09 10:00:00.501) = " &
            ValueComparer.CompareDT(New DateTime(2025, 3, 9, 10, 0, 0, 500), New DateTime(2025, 3, 9, 10, 0, 0, 501)))
        ' Same calendar day at different hours.
        Console.WriteLine("CompareD(2025-03-09 23:00, 2025-03-09 01:00) = " & ValueComparer.CompareD(#3/9/2025 11:00:00 PM#, #3/9/2025 1:00:00 AM#))
    End Sub
End Module
