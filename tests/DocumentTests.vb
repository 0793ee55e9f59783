''' <summary>
''' Tests that need a document, through the stand-in document carrying Length and Temperature.
''' </summary>
Public Class DocumentTests

    Private ReadOnly length As StandInUnitOfMeasure = FromTable(UnitTypeConstants.igUnitLength)
    Private ReadOnly temperature As StandInUnitOfMeasure = FromTable(UnitTypeConstants.igUnitTemperature)
    Private ReadOnly document As UnitsOfMeasure = New StandInUnitsOfMeasure(length, temperature)

    Private Shared Function FromTable(unitType As UnitTypeConstants) As StandInUnitOfMeasure
        Return New StandInUnitOfMeasure(unitType, UOMLookupData(unitType).Units.Select(Function(u) (u.UnitName, u.MKSToUnitFactor, u.MKSToUnitOffset)).ToArray())
    End Function

    <Fact>
    Public Sub SupportedUnitNamesSEProbesTheDocumentAndPutsItsUnitBack()
        ' Temperature is set to a number other than the default 0. That way the check after the
        ' probe shows the number was restored, not merely left at zero.
        temperature.Units = 2
        Assert.Equal({"K", "C", "R", "F"}, document.SupportedUnitNamesSE(UnitTypeConstants.igUnitTemperature))
        Assert.Equal(2, temperature.Units)
        ' Length lists 20 unit names, and the empty type lists none rather than throwing.
        Assert.Equal(20, document.SupportedUnitNamesSE(UnitTypeConstants.igUnitLength).Count)
        Assert.Empty(document.SupportedUnitNamesSE(UnitTypeConstants.igUnitEmpty))
    End Sub

    <Fact>
    Public Sub SetUnitWritesTheUnitNumberThatCurrentUnitNameAndValueToUnitValueRead()
        ' "mm" is number 17 in Length's list. With its factor of 1000, 0.0254 m reads as 0.0254 ×
        ' 1000 = 25.4.
        document.SetUnit(UnitTypeConstants.igUnitLength, "mm")
        Assert.Equal(17, length.Units)
        Assert.Equal("mm", document.CurrentUnitName(UnitTypeConstants.igUnitLength))
        Assert.Equal(25.4, document.ValueToUnitValue(UnitTypeConstants.igUnitLength, 0.0254))
    End Sub

    <Fact>
    Public Sub SetUnitThrowsForAnUnknownNameAndLeavesTheUnit()
        length.Units = 3
        ' "F" is not a Length unit, so SetUnit throws before writing, and the number set just
        ' above survives.
        Assert.Throws(Of IndexOutOfRangeException)(Sub() document.SetUnit(UnitTypeConstants.igUnitLength, "F"))
        Assert.Equal(3, length.Units)
    End Sub

    <Fact>
    Public Sub CurrentValueToUnitParameterReadsTheDocumentsUnit()
        document.SetUnit(UnitTypeConstants.igUnitTemperature, "F")
        Dim offset As Double
        ' With F, 300 K gives 300 × 1.8 − 459.67 = 80.33. This matches the conversion by name in
        ' the table tests.
        Assert.Equal(1.8, document.CurrentValueToUnitParameter(UnitTypeConstants.igUnitTemperature, offset))
        Assert.Equal(-459.67, offset)
        Assert.Equal(1.8, document.CurrentValueToUnitFactor(UnitTypeConstants.igUnitTemperature))
        ' This second document carries only Angle, so the factor comes from this document's
        ' current unit.
        Dim angles As UnitsOfMeasure = New StandInUnitsOfMeasure(FromTable(UnitTypeConstants.igUnitAngle))
        angles.SetUnit(UnitTypeConstants.igUnitAngle, "'")
        Assert.Equal(3437.7467707849396, angles.CurrentValueToUnitFactor(UnitTypeConstants.igUnitAngle))
    End Sub

    <Fact>
    Public Sub TypesWithoutDocumentUnitsAreNeitherReadNorSet()
        ' Offset starts at 5 so the test can see it reset to 0 for a type the document does not
        ' carry. Setting a unit on such a type does not throw.
        Dim offset As Double = 5
        Assert.Equal(1, document.CurrentValueToUnitParameter(UnitTypeConstants.igUnitTime, offset))
        Assert.Equal(0, offset)
        document.SetUnit(UnitTypeConstants.igUnitTime, "none")
    End Sub

    <Theory>
    <InlineData("Tonne (US)", "Tonne_(US)")>
    <InlineData("ft - in", "ft - in")>
    <InlineData("ft - 0 in", "ft - in")>
    <InlineData("° - 0 min - 0 sek", "° - min - sek")>
    <InlineData("Grad - 0 min - 0 sek", "Grad - min - sek")>
    Public Sub CurrentUnitNameRebuildsTheTableNameFromEachWordCount(label As String, expected As String)
        ' The label is the only unit, and Units defaults to 0, so CurrentUnitName reads exactly
        ' this label. A single word keeps its inner spaces as underscores. Parts joined by " - "
        ' drop their leading "0 ".
        Dim shown As UnitsOfMeasure = New StandInUnitsOfMeasure(New StandInUnitOfMeasure(UnitTypeConstants.igUnitMass, (label, 1.0, 0.0)))
        Assert.Equal(expected, shown.CurrentUnitName(UnitTypeConstants.igUnitMass))
    End Sub

    <Fact>
    Public Sub CurrentUnitNameThrowsForTextItCannotReadAndIsEmptyForTheEmptyType()
        Dim shown As UnitsOfMeasure = New StandInUnitsOfMeasure(New StandInUnitOfMeasure(UnitTypeConstants.igUnitMass, ("kg m", 1.0, 0.0)))
        ' "kg m" has a space but no " - " parts and cannot be rebuilt into a table name.
        Assert.Throws(Of ArgumentException)(Function() shown.CurrentUnitName(UnitTypeConstants.igUnitMass))
        Assert.Equal("", shown.CurrentUnitName(UnitTypeConstants.igUnitEmpty))
    End Sub

    <Fact>
    Public Sub CarriedTypesAreFoundByTypeAndName()
        Assert.Same(temperature, document.ItemByType(UnitTypeConstants.igUnitTemperature))
        Assert.True(document.HasSupportedUnits(UnitTypeConstants.igUnitTemperature))
        ' The name lookup ignores case here, while HasTypeName below does not.
        Assert.Equal(UnitTypeConstants.igUnitTemperature, document.LookupUnitTypeByName("temperature"))
        Assert.Equal(UnitTypeConstants.igUnitLength, document.SupportedUnitTypeByName("Length"))
        Assert.Equal("Temperature", document.ItemByType(UnitTypeConstants.igUnitTemperature).Name())
    End Sub

    <Fact>
    Public Sub TypesTheDocumentLacksAreNotFound()
        Assert.Null(document.ItemByType(UnitTypeConstants.igUnitMass))
        Assert.False(document.HasSupportedUnits(UnitTypeConstants.igUnitMass))
        Assert.False(document.HasSupportedUnits(UnitTypeConstants.igUnitNull))
        ' Mass exists in the table but not in this document, so the lookup gives the null type.
        Assert.Equal(UnitTypeConstants.igUnitNull, document.LookupUnitTypeByName("Mass"))
        Assert.Empty(document.SupportedUnitNamesSE(UnitTypeConstants.igUnitMass))
    End Sub

    <Fact>
    Public Sub HasTypeNameTakesTheNameWithOrWithoutItsPrefix()
        ' HasTypeName is true for Mass although the document lacks it, so it checks type names,
        ' not carried types.
        Assert.True(document.HasTypeName("Mass"))
        Assert.True(document.HasTypeName("igUnitMass"))
        Assert.False(document.HasTypeName("mass"))
    End Sub

End Class
