''' <summary>
''' Tests that need no document: the unit table, conversions by name and type names.
''' </summary>
Public Class UnitTableTests

    <Fact>
    Public Sub EachTypeIsFoundByItsNumberInTheUnitTable()
        Dim infos = GetUnitInfos()
        ' The table holds 64 types, one per enum value.
        Assert.Equal(64, infos.Count)
        For Each t As UnitTypeConstants In [Enum].GetValues(GetType(UnitTypeConstants))
            ' Indexing by the enum value must give back that same type. GetUnitInfos must hand out
            ' the very same entry objects.
            Assert.Equal(t, UOMLookupData.Values(t).UnitType)
            Assert.Same(UOMLookupData(t), infos(t))
        Next
        Dim temperature = UOMLookupData.Values(UnitTypeConstants.igUnitTemperature)
        Assert.Equal("UOM: igUnitTemperature hasUOM: True, units count: 4", temperature.ToString())
        Assert.Equal("Unit K: Factor 1", temperature.UnitByName("K").ToString())
        ' C has offset −273.15 and factor 1, so 300 K reads as 300 − 273.15 = 26.85.
        Assert.Equal("Unit C: Offset=-273.15, Factor=1", temperature.UnitByName("C").ToString())
        Assert.Equal(17, UOMLookupData.Values(UnitTypeConstants.igUnitLength).UnitByName("mm").UnitIndex)
        ' Looking up a name from another type gives Nothing, where MKSToUnitValue throws instead.
        Assert.Null(temperature.UnitByName("mm"))
    End Sub

    <Fact>
    Public Sub MKSToUnitValueConvertsIntoANamedUnit()
        Assert.Equal(25.4, 0.0254.MKSToUnitValue(UnitTypeConstants.igUnitLength, "mm"), 9)
        ' Passing a precision turns the result into text: the number to that many decimals, a
        ' space, then the unit.
        Assert.Equal("25.40 mm", 0.0254.MKSToUnitValue(UnitTypeConstants.igUnitLength, "mm", 2))
        ' 1 in the MKS moment unit reads as 1 kN-mm and 0.1 kN-cm.
        Assert.Equal(1, 1.0.MKSToUnitValue(UnitTypeConstants.igUnitMoment, "kN-mm"), 9)
        Assert.Equal(0.1, 1.0.MKSToUnitValue(UnitTypeConstants.igUnitMoment, "kN-cm"), 9)
    End Sub

    <Fact>
    Public Sub OffsetUnitsAddTheOffsetAfterScaling()
        Assert.Equal(26.85, 300.0.MKSToUnitValue(UnitTypeConstants.igUnitTemperature, "C"), 9)
        ' The value is scaled first and the offset added after: 300 × 1.8 − 459.67 = 80.33.
        Assert.Equal(80.33, 300.0.MKSToUnitValue(UnitTypeConstants.igUnitTemperature, "F"), 9)
        Assert.Equal("80.33 F", 300.0.MKSToUnitValue(UnitTypeConstants.igUnitTemperature, "F", 2))
    End Sub

    <Fact>
    Public Sub UnitTextShowsLargeValuesScientificAndUnderscoresAsSpaces()
        ' A value of about 6e18 is shown in scientific form. 1e13 nm still shows in fixed form
        ' with the asked decimals.
        Assert.Equal("6.242e+18 eV", 1.0.MKSToUnitValue(UnitTypeConstants.igUnitEnergy, "eV", 2))
        Assert.Equal("10000000000000.0 nm", 10000.0.MKSToUnitValue(UnitTypeConstants.igUnitLength, "nm", 1))
        ' The underscore in the unit name becomes a space in the text.
        Assert.Equal("0.98 Tonne (US)", 1000.0.MKSToUnitValue(UnitTypeConstants.igUnitMass, "Tonne_(US)", 2))
    End Sub

    <Fact>
    Public Sub MKSToUnitValueThrowsForAnUnknownOrEmptyName()
        Assert.Throws(Of IndexOutOfRangeException)(Function() 1.0.MKSToUnitValue(UnitTypeConstants.igUnitLength, "parsec"))
        Assert.Throws(Of IndexOutOfRangeException)(Function() 1.0.MKSToUnitValue(UnitTypeConstants.igUnitLength, ""))
        Assert.Throws(Of IndexOutOfRangeException)(Function() 1.0.MKSToUnitValue(UnitTypeConstants.igUnitLength, "parsec", 2))
    End Sub

    <Fact>
    Public Sub UnitNameToUnitParameterGivesFactorAndOffset()
        Dim offset As Double = 5
        ' The document argument is Nothing, because the factor and offset come from the table
        ' alone. The offset of 5 is overwritten.
        Assert.Equal(1.8, UnitNameToUnitParameter(Nothing, UnitTypeConstants.igUnitTemperature, "F", offset))
        Assert.Equal(-459.67, offset)
        Assert.Equal(1000, UnitNameToUnitFactor(Nothing, UnitTypeConstants.igUnitLength, "mm"))
    End Sub

    <Fact>
    Public Sub UnitNameToUnitParameterGivesZeroForAnEmptyOrUnknownName()
        For Each unitName In {"", "parsec"}
            Dim offset As Double = 5
            ' An empty or unknown name gives 0 for both factor and offset, rather than throwing as
            ' MKSToUnitValue does.
            Assert.Equal(0, UnitNameToUnitParameter(Nothing, UnitTypeConstants.igUnitTemperature, unitName, offset))
            Assert.Equal(0, offset)
        Next
    End Sub

    <Fact>
    Public Sub HasUnitAndGetUnitInfoCheckAUnitByName()
        Assert.True(HasUnit(Nothing, UnitTypeConstants.igUnitLength, "mm"))
        Assert.False(HasUnit(Nothing, UnitTypeConstants.igUnitLength, "F"))
        Assert.Equal(1000, GetUnitInfo(Nothing, UnitTypeConstants.igUnitLength, "mm").MKSToUnitFactor)
        Assert.Null(GetUnitInfo(Nothing, UnitTypeConstants.igUnitTemperature, "mm"))
    End Sub

    <Fact>
    Public Sub SupportedUnitNamesListsTheTableUnits()
        Assert.Equal({"K", "C", "R", "F"}, SupportedUnitNames(Nothing, UnitTypeConstants.igUnitTemperature))
        ' A number outside the enum gives an empty list rather than throwing.
        Assert.Empty(SupportedUnitNames(Nothing, CType(99, UnitTypeConstants)))
    End Sub

    <Fact>
    Public Sub TypeNamesLoseTheirPrefix()
        Assert.Equal("Length", UnitTypeConstants.igUnitLength.TypeName())
        ' AllTypeNames ignores the value it is called on and lists all 64 names in enum order,
        ' each without its "igUnit" prefix.
        Dim names = UnitTypeConstants.igUnitNull.AllTypeNames()
        Assert.Equal(64, names.Length)
        Assert.Equal("Null", names(0))
        Assert.Equal("Gradient", names(63))
    End Sub

End Class
