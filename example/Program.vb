''' <summary>
''' Prints every UnitTypeEnum value as its number and name, one per line.
''' </summary>
Module Program

    Sub Main()
        For Each unitType As UnitTypeEnum In [Enum].GetValues(GetType(UnitTypeEnum))
            Console.WriteLine($"{CInt(unitType)} {unitType}")
        Next
    End Sub

End Module
