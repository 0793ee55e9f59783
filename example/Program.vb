''' <summary>
''' Does the caller's and the host's part: a stand-in document carries the Length and Temperature
''' units of the unit table, and the library sets and reads its current units.
''' </summary>
Module Program

    Sub Main()
        Dim document As UnitsOfMeasure = New StandInUnitsOfMeasure(FromTable(UnitTypeConstants.igUnitLength), FromTable(UnitTypeConstants.igUnitTemperature))

        document.SetUnit(UnitTypeConstants.igUnitLength, "mm")
        Console.WriteLine("Current length unit: " & document.CurrentUnitName(UnitTypeConstants.igUnitLength))
        Console.WriteLine("0.0254 m in it: " & document.ValueToUnitValue(UnitTypeConstants.igUnitLength, 0.0254))

        document.SetUnit(UnitTypeConstants.igUnitTemperature, "C")
        Dim offset As Double
        Dim factor = document.CurrentValueToUnitParameter(UnitTypeConstants.igUnitTemperature, offset)
        Console.WriteLine("Current temperature unit: factor " & factor & ", offset " & offset)

        Console.WriteLine("300 K in F: " & 300.0.MKSToUnitValue(UnitTypeConstants.igUnitTemperature, "F", 2))
    End Sub

    ''' <summary>The units that the host shows for a type, numbered by UnitIndex.</summary>
    Private Function FromTable(unitType As UnitTypeConstants) As StandInUnitOfMeasure
        Return New StandInUnitOfMeasure(unitType, UOMLookupData(unitType).Units.OrderBy(Function(u) u.UnitIndex).Select(Function(u) (u.UnitName, u.MKSToUnitFactor, u.MKSToUnitOffset)).ToArray())
    End Function

End Module
