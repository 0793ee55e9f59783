' Keeps a hand-built table, UOMLookupData, that maps each Solid Edge unit type to its selectable
' units, where each unit has the number the document stores for it, its display name, and a factor
' (plus an offset for temperature) from the MKS value. Extension methods on a document's
' UnitsOfMeasure tie that table to the document. The document's integer UnitOfMeasure.Units is
' matched to UOMUnit.UnitIndex, names parsed from FormatUnit text are matched to UOMUnit.UnitName,
' and a value converts as MKS value * factor + offset. Types flagged SEHasUOM = False are never
' read from or written to the document. Their single unit with UnitIndex 0 stands in for whatever
' the document holds. UOMLookupData is a public, mutable module field, so every caller shares one
' table and a change made through it is seen everywhere.
Imports SolidEdgeFramework_VALRETIA
Imports SolidEdgeFramework = SolidEdgeFramework_VALRETIA

''' <summary>
''' extension methods for working with the solid edge units of measurement 
''' </summary>
''' <remarks></remarks>
Public Module UOMExtensions
#Region "Unit Info Classes"
    ''' <summary>
    ''' Gets the measurement data for all unit types  
    ''' </summary>
    ''' <value>A Dictionary containing the measurement data</value>
    ''' <returns>the Measurement data required to convert UNITTYPECONSTANTS to working values</returns>
    ''' <remarks>this dictionary is hand crafted, and not created from the solid edge application</remarks>
    Public UOMLookupData As Dictionary(Of UnitTypeConstants, UOMTypeInfo) = _
    New Dictionary(Of UnitTypeConstants, UOMTypeInfo) From _
{
{UnitTypeConstants.igUnitNull,
New UOMTypeInfo() With {.SEHasUOM = False}},
{UnitTypeConstants.igUnitLength,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitLength,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "in", .MKSToUnitFactor = 39.3700787},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "ft", .MKSToUnitFactor = 3.2808399},
New UOMUnit() With {.UnitIndex = 2, .UnitName = """", .MKSToUnitFactor = 39.3700787},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "'", .MKSToUnitFactor = 3.2808399},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "ft - in", .MKSToUnitFactor = 3.2808399},
New UOMUnit() With {.UnitIndex = 5, .UnitName = "' - """, .MKSToUnitFactor = 3.2808399},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "yd", .MKSToUnitFactor = 1.093613},
New UOMUnit() With {.UnitIndex = 7, .UnitName = "mi", .MKSToUnitFactor = 0.0006213712},
New UOMUnit() With {.UnitIndex = 8, .UnitName = "Zehntel", .MKSToUnitFactor = 393.700787},
New UOMUnit() With {.UnitIndex = 9, .UnitName = "Hundertstel", .MKSToUnitFactor = 3937.00787},
New UOMUnit() With {.UnitIndex = 10, .UnitName = "Tausendstel", .MKSToUnitFactor = 39370.0787},
New UOMUnit() With {.UnitIndex = 11, .UnitName = "Prismenhöhe", .MKSToUnitFactor = 0.1988388},
New UOMUnit() With {.UnitIndex = 12, .UnitName = "Messlatte", .MKSToUnitFactor = 0.1988388},
New UOMUnit() With {.UnitIndex = 13, .UnitName = "Kette", .MKSToUnitFactor = 0.0497097},
New UOMUnit() With {.UnitIndex = 14, .UnitName = "Furlong", .MKSToUnitFactor = 0.00497097},
New UOMUnit() With {.UnitIndex = 15, .UnitName = "m", .MKSToUnitFactor = 1},
New UOMUnit() With {.UnitIndex = 16, .UnitName = "cm", .MKSToUnitFactor = 100},
New UOMUnit() With {.UnitIndex = 17, .UnitName = "mm", .MKSToUnitFactor = 1000},
New UOMUnit() With {.UnitIndex = 18, .UnitName = "km", .MKSToUnitFactor = 0.001},
New UOMUnit() With {.UnitIndex = 19, .UnitName = "nm", .MKSToUnitFactor = 1000000000}}}},
{UnitTypeConstants.igUnitAngle,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitAngle,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "rad", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "Grad", .MKSToUnitFactor = 57.29577951308232},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "min", .MKSToUnitFactor = 3437.7467707849396},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "sek", .MKSToUnitFactor = 206264.80624709636},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "Gon", .MKSToUnitFactor = 63.661977},
New UOMUnit() With {.UnitIndex = 5, .UnitName = "Grad - min - sek", .MKSToUnitFactor = 57.29577951308232},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "° - min - sek", .MKSToUnitFactor = 57.29577951308232},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "°", .MKSToUnitFactor = 57.29577951308232},
New UOMUnit() With {.UnitIndex = 7, .UnitName = "'", .MKSToUnitFactor = 3437.7467707849396},
New UOMUnit() With {.UnitIndex = 8, .UnitName = """", .MKSToUnitFactor = 206264.80624709636},
New UOMUnit() With {.UnitIndex = 9, .UnitName = "° - ' - """, .MKSToUnitFactor = 57.29577951308232}}}},
{UnitTypeConstants.igUnitMass,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitMass,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "slug", .MKSToUnitFactor = 0.06852177},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "slinch", .MKSToUnitFactor = 0.005710147},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "lbm", .MKSToUnitFactor = 2.204623},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "Tonne_(US)", .MKSToUnitFactor = 0.0009842065},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "Nettotonne", .MKSToUnitFactor = 0.001102311},
New UOMUnit() With {.UnitIndex = 5, .UnitName = "kg", .MKSToUnitFactor = 1},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "g", .MKSToUnitFactor = 1000},
New UOMUnit() With {.UnitIndex = 7, .UnitName = "Mg", .MKSToUnitFactor = 0.001},
New UOMUnit() With {.UnitIndex = 8, .UnitName = "Tonne", .MKSToUnitFactor = 0.001}}}},
{UnitTypeConstants.igUnitTime,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitTime,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "sek", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitTemperature,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitTemperature,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "K", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "C", .MKSToUnitOffset = -273.15, .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "R", .MKSToUnitFactor = 1.8},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "F", .MKSToUnitOffset = -459.67, .MKSToUnitFactor = 1.8}}}},
{UnitTypeConstants.igUnitCurrent,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitCurrent,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "A", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitLuminosity,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitLuminosity,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "cd", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitSubstance,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitSubstance,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "mol", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitSubstanceAngle,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitSubstanceAngle,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "sr", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitAngularAccel,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitAngularAccel,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "rad/s^2", .MKSToUnitFactor = 1},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "rad/min^2", .MKSToUnitFactor = 3600},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "rad/hr^2", .MKSToUnitFactor = 12960000},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "Grad/s^2", .MKSToUnitFactor = 57.29577951308232},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "Grad/min^2", .MKSToUnitFactor = 206264.80624709636},
New UOMUnit() With {.UnitIndex = 5, .UnitName = "Grad/h^2", .MKSToUnitFactor = 742553302.4895469},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "Hz/s", .MKSToUnitFactor = 0.15915494309189535},
New UOMUnit() With {.UnitIndex = 7, .UnitName = "U/min^2", .MKSToUnitFactor = 572.9577951308232},
New UOMUnit() With {.UnitIndex = 8, .UnitName = "U/h^2", .MKSToUnitFactor = 2062648.0624709637}}}},
{UnitTypeConstants.igUnitAngularMomentum,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitAngularMomentum,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "kg-m^2/s", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitAngularVelocity,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitAngularVelocity,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "rad/s", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "rad/min", .MKSToUnitFactor = 60},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "rad/hr", .MKSToUnitFactor = 3600},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "Hz", .MKSToUnitFactor = 0.15915494309189535},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "U/min", .MKSToUnitFactor = 9.549296585513721},
New UOMUnit() With {.UnitIndex = 5, .UnitName = "U/h", .MKSToUnitFactor = 572.9577951308232},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "Grad/s", .MKSToUnitFactor = 57.29577951308232},
New UOMUnit() With {.UnitIndex = 7, .UnitName = "Grad/m", .MKSToUnitFactor = 3437.746770784939},
New UOMUnit() With {.UnitIndex = 8, .UnitName = "Grad/h", .MKSToUnitFactor = 206264.80624709636}}}},
{UnitTypeConstants.igUnitArea,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitArea,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "in^2", .MKSToUnitFactor = 1550.0030968441938},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "ft^2", .MKSToUnitFactor = 10.76391044943201},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "yd^2", .MKSToUnitFactor = 1.195989},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "mi^2", .MKSToUnitFactor = 0.0000003861022},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "ac", .MKSToUnitFactor = 0.0002471054},
New UOMUnit() With {.UnitIndex = 5, .UnitName = "m^2", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "cm^2", .MKSToUnitFactor = 10000},
New UOMUnit() With {.UnitIndex = 7, .UnitName = "mm^2", .MKSToUnitFactor = 1000000},
New UOMUnit() With {.UnitIndex = 8, .UnitName = "km^2", .MKSToUnitFactor = 0.000001}}}},
{UnitTypeConstants.igUnitArmatureVelocity,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitArmatureVelocity,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "N/cm^3", .MKSToUnitFactor = 0.000001}}}},
{UnitTypeConstants.igUnitCTECoeff,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitCTECoeff,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "/F", .MKSToUnitFactor = 0.5555556},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "/K", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "/R", .MKSToUnitFactor = 0.5555556},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "/c", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitDensity,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitDensity,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "lbm/ft^3", .MKSToUnitFactor = 0.06242796},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "lbm/in^3", .MKSToUnitFactor = 0.00003612729},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "slug/ft^3", .MKSToUnitFactor = 0.00194032},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "slinch/in^3", .MKSToUnitFactor = 0.00000009357255},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "kg/m^3", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 5, .UnitName = "kg/dm^3", .MKSToUnitFactor = 0.001},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "kg/cm^3", .MKSToUnitFactor = 0.000001},
New UOMUnit() With {.UnitIndex = 7, .UnitName = "kg/mm^3", .MKSToUnitFactor = 0.000000001},
New UOMUnit() With {.UnitIndex = 8, .UnitName = "kg/L", .MKSToUnitFactor = 0.001},
New UOMUnit() With {.UnitIndex = 9, .UnitName = "g/m^3", .MKSToUnitFactor = 1000.0},
New UOMUnit() With {.UnitIndex = 10, .UnitName = "g/dm^3", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 11, .UnitName = "g/cm^3", .MKSToUnitFactor = 0.001},
New UOMUnit() With {.UnitIndex = 12, .UnitName = "g/mm^3", .MKSToUnitFactor = 0.000001}}}},
{UnitTypeConstants.igUnitElecResistance,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitElecResistance,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "F", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitElecConductance,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitElecConductance,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "S", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitElecArmature,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitElecArmature,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "V/m", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitElecCapacitance,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitElecCapacitance,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "H", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitElecPotential,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitElecPotential,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "V", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitElecImpedance,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitElecImpedance,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "V/A", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitEnergy,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitEnergy,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "J", .MKSToUnitFactor = 1},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "cJ", .MKSToUnitFactor = 100},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "mJ", .MKSToUnitFactor = 1000},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "µJ", .MKSToUnitFactor = 1000000},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "kJ", .MKSToUnitFactor = 0.001},
New UOMUnit() With {.UnitIndex = 5, .UnitName = "Ws", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "Wh", .MKSToUnitFactor = 0.0002777778},
New UOMUnit() With {.UnitIndex = 7, .UnitName = "kWh", .MKSToUnitFactor = 0.0000002777778},
New UOMUnit() With {.UnitIndex = 8, .UnitName = "erg", .MKSToUnitFactor = 10000000},
New UOMUnit() With {.UnitIndex = 9, .UnitName = "eV", .MKSToUnitFactor = 6241506340000000000},
New UOMUnit() With {.UnitIndex = 10, .UnitName = "in-lbf", .MKSToUnitFactor = 8.850746},
New UOMUnit() With {.UnitIndex = 11, .UnitName = "ft-lbf", .MKSToUnitFactor = 0.7375621},
New UOMUnit() With {.UnitIndex = 12, .UnitName = "BTU", .MKSToUnitFactor = 0.0009478171}}}},
{UnitTypeConstants.igUnitEntropy,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitEntropy,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "J/K", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitHeatCoeff,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitHeatCoeff,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "W/m^2-K", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "KW/m^2-K", .MKSToUnitFactor = 0.001},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "W/cm^2-K", .MKSToUnitFactor = 0.0001},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "W/m^2-C", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "BTU/h-ft^2F", .MKSToUnitFactor = 0.1761102},
New UOMUnit() With {.UnitIndex = 5, .UnitName = "BTU/in^2-hr-F", .MKSToUnitFactor = 0.001222987},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "BTU/ft^2-hr-R", .MKSToUnitFactor = 0.1761102},
New UOMUnit() With {.UnitIndex = 7, .UnitName = "BTU/in^2-hr-R", .MKSToUnitFactor = 0.001222987},
New UOMUnit() With {.UnitIndex = 8, .UnitName = "ft-lbf/s-ft^2F", .MKSToUnitFactor = 0.03806765},
New UOMUnit() With {.UnitIndex = 9, .UnitName = "in-lbf/s-in^2F", .MKSToUnitFactor = 0.003172304}}}},
{UnitTypeConstants.igUnitLineForce,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitLineForce,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "N", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "nN", .MKSToUnitFactor = 1000000000},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "mN", .MKSToUnitFactor = 1000},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "kN", .MKSToUnitFactor = 0.001},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "lbf", .MKSToUnitFactor = 0.2248089},
New UOMUnit() With {.UnitIndex = 5, .UnitName = "dyne", .MKSToUnitFactor = 100000},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "kip", .MKSToUnitFactor = 0.0002248089}}}},
{UnitTypeConstants.igUnitPressure,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitPressure,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "Pa", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "mPa", .MKSToUnitFactor = 1000},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "kPa", .MKSToUnitFactor = 0.001}}}},
{UnitTypeConstants.igUnitSurfaceTension,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitSurfaceTension,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "N/m", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitFrequency,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitFrequency,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "/sec", .MKSToUnitFactor = 1},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "/min", .MKSToUnitFactor = 60},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "/h", .MKSToUnitFactor = 3600},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "Hz", .MKSToUnitFactor = 1},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "MHz", .MKSToUnitFactor = 0.000001}}}},
{UnitTypeConstants.igUnitSpecHeat,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitSpecHeat,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "BTU/lbm-F", .MKSToUnitFactor = 0.0002388459},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "J/kg-K", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "J/kg-C", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitSpecHeatCoeff,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitSpecHeatCoeff,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "W/m^2", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "kW/m^2", .MKSToUnitFactor = 0.001},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "W/cm^2", .MKSToUnitFactor = 0.0001},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "W/mm^2", .MKSToUnitFactor = 0.000001},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "W/in^2", .MKSToUnitFactor = 0.00064516},
New UOMUnit() With {.UnitIndex = 5, .UnitName = "W/ft^2", .MKSToUnitFactor = 0.09290304},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "Cal/s-m^2", .MKSToUnitFactor = 0.2390057},
New UOMUnit() With {.UnitIndex = 7, .UnitName = "hp/ft^2", .MKSToUnitFactor = 0.000124585},
New UOMUnit() With {.UnitIndex = 8, .UnitName = "ft-lbf/s-ft^2", .MKSToUnitFactor = 0.06852177},
New UOMUnit() With {.UnitIndex = 9, .UnitName = "ft-lbf/s-in^2", .MKSToUnitFactor = 0.04758456},
New UOMUnit() With {.UnitIndex = 10, .UnitName = "in-lbf/s-in^2", .MKSToUnitFactor = 0.0005710147},
New UOMUnit() With {.UnitIndex = 11, .UnitName = "in-lbf/s-ft^2", .MKSToUnitFactor = 0.0008222612},
New UOMUnit() With {.UnitIndex = 12, .UnitName = "BTU/h-ft^2", .MKSToUnitFactor = 0.3169983},
New UOMUnit() With {.UnitIndex = 13, .UnitName = "BTU/hr-in^2", .MKSToUnitFactor = 0.002201377}}}},
{UnitTypeConstants.igUnitSpecLinearHeatCoeff,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitSpecLinearHeatCoeff,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "W/m", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "kW/m", .MKSToUnitFactor = 0.001},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "W/cm", .MKSToUnitFactor = 0.01},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "W/mm", .MKSToUnitFactor = 0.001},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "W/in", .MKSToUnitFactor = 0.0254},
New UOMUnit() With {.UnitIndex = 5, .UnitName = "W/ft", .MKSToUnitFactor = 0.3048},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "cal/s-m", .MKSToUnitFactor = 0.2390057},
New UOMUnit() With {.UnitIndex = 7, .UnitName = "hp/ft", .MKSToUnitFactor = 0.0004087435},
New UOMUnit() With {.UnitIndex = 8, .UnitName = "ft-lbf/s-ft", .MKSToUnitFactor = 0.2248089},
New UOMUnit() With {.UnitIndex = 9, .UnitName = "ft-lbf/s-in", .MKSToUnitFactor = 0.01873408}}}},
{UnitTypeConstants.igUnitSpecVolHeatCoeff,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitSpecVolHeatCoeff,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "W/m^3", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitIllumination,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitIllumination,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "lx", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitTransAccel,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitTransAccel,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "mm/s^2", .MKSToUnitFactor = 1000},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "cm/s^2", .MKSToUnitFactor = 100},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "m/s^2", .MKSToUnitFactor = 1},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "km/s^2", .MKSToUnitFactor = 0.001},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "km/h^2", .MKSToUnitFactor = 12960},
New UOMUnit() With {.UnitIndex = 5, .UnitName = "in/s^2", .MKSToUnitFactor = 39.370079},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "ft/s^2", .MKSToUnitFactor = 3.28084},
New UOMUnit() With {.UnitIndex = 7, .UnitName = "mi/s^2", .MKSToUnitFactor = 0.0006213712},
New UOMUnit() With {.UnitIndex = 8, .UnitName = "mi/h^2", .MKSToUnitFactor = 8052.97065}}}},
{UnitTypeConstants.igUnitRotAccel,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitRotAccel,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "m/U", .MKSToUnitFactor = 6.283185307179586}}}},
{UnitTypeConstants.igUnitRotVelocity,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitRotVelocity,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "mm/s", .MKSToUnitFactor = 1000},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "cm/s", .MKSToUnitFactor = 100},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "m/s", .MKSToUnitFactor = 1},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "km/s", .MKSToUnitFactor = 0.001},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "km/h", .MKSToUnitFactor = 3.6},
New UOMUnit() With {.UnitIndex = 5, .UnitName = "in/s", .MKSToUnitFactor = 39.370079},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "ft/s", .MKSToUnitFactor = 3.28084},
New UOMUnit() With {.UnitIndex = 7, .UnitName = "mi/s", .MKSToUnitFactor = 0.0006213712},
New UOMUnit() With {.UnitIndex = 8, .UnitName = "mi/h", .MKSToUnitFactor = 2.236936}}}},
{UnitTypeConstants.igUnitLuminosityDensity,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitLuminosityDensity,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "lm", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitMagneticIntensity,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitMagneticIntensity,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "A/m", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitMagneticFlux,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitMagneticFlux,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "Wb", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitMagneticInduction,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitMagneticInduction,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "T", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitMassFlow,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitMassFlow,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "kg/s", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitMomentOfInertia,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitMomentOfInertia,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "kg-m^2", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitMassDensity,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitMassDensity,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "kg/m^2", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitLineMass,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitLineMass,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "slug/in", .MKSToUnitFactor = 0.001740453},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "slug/ft", .MKSToUnitFactor = 0.02088543},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "slinch/in", .MKSToUnitFactor = 0.0001450377},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "lbm/in", .MKSToUnitFactor = 0.05599741},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "lbm/ft", .MKSToUnitFactor = 0.671969},
New UOMUnit() With {.UnitIndex = 5, .UnitName = "kg/m", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "kg/mm", .MKSToUnitFactor = 0.001},
New UOMUnit() With {.UnitIndex = 7, .UnitName = "g/mm", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 8, .UnitName = "g/cm", .MKSToUnitFactor = 10.0}}}},
{UnitTypeConstants.igUnitMomentum, New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitMomentum,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "kg-m/s", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitInverseLength,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitInverseLength,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "/cm", .MKSToUnitFactor = 0.01}}}},
{UnitTypeConstants.igUnitPower,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitPower,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "W", .MKSToUnitFactor = 1},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "mW", .MKSToUnitFactor = 1000},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "kW", .MKSToUnitFactor = 0.001},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "MW", .MKSToUnitFactor = 0.000001},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "erg/sec", .MKSToUnitFactor = 10000000},
New UOMUnit() With {.UnitIndex = 5, .UnitName = "cal/sec", .MKSToUnitFactor = 0.2390057},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "hp", .MKSToUnitFactor = 0.001341022},
New UOMUnit() With {.UnitIndex = 7, .UnitName = "Nm/sec", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 8, .UnitName = "J/sec", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 9, .UnitName = "VA", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 10, .UnitName = "ft-lbf/s", .MKSToUnitFactor = 0.7375621},
New UOMUnit() With {.UnitIndex = 11, .UnitName = "ft-lbf/min", .MKSToUnitFactor = 44.253729},
New UOMUnit() With {.UnitIndex = 12, .UnitName = "ft-lbf/hr", .MKSToUnitFactor = 2655.22374},
New UOMUnit() With {.UnitIndex = 13, .UnitName = "in-lbf/s", .MKSToUnitFactor = 8.850746},
New UOMUnit() With {.UnitIndex = 14, .UnitName = "in-lbf/min", .MKSToUnitFactor = 531.044747},
New UOMUnit() With {.UnitIndex = 15, .UnitName = "in-lbf/hr", .MKSToUnitFactor = 31862.6848},
New UOMUnit() With {.UnitIndex = 16, .UnitName = "BTU/sec", .MKSToUnitFactor = 0.0009478171},
New UOMUnit() With {.UnitIndex = 17, .UnitName = "BTU/min", .MKSToUnitFactor = 0.05686903},
New UOMUnit() With {.UnitIndex = 18, .UnitName = "BTU/h", .MKSToUnitFactor = 3.412142}}}},
{UnitTypeConstants.igUnitDeltaTemperature,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitDeltaTemperature,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "C", .MKSToUnitFactor = 1}}}},
{UnitTypeConstants.igUnitRadIntensity,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitRadIntensity,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "W/sr", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitRadPerDeg,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitRadPerDeg,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "N-m/Grad", .MKSToUnitFactor = 0.017453292519943295}}}},
{UnitTypeConstants.igUnitSecondMomArea,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitSecondMomArea,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "mm^4", .MKSToUnitFactor = 1000000000000.0}}}},
{UnitTypeConstants.igUnitThermalConductivity,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitThermalConductivity,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "BTU/h-ft-F", .MKSToUnitFactor = 0.5777893},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "in-lbf/s-in-F", .MKSToUnitFactor = 0.1248939},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "W/m-C", .MKSToUnitFactor = 1},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "kW/m-C", .MKSToUnitFactor = 0.001}}}},
{UnitTypeConstants.igUnitDynamicViscosity,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitDynamicViscosity,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "Pa-s", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitKinematicViscosity,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitKinematicViscosity,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "cm^2/s", .MKSToUnitFactor = 10000.0}}}},
{UnitTypeConstants.igUnitVolume, New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitVolume,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "in^3", .MKSToUnitFactor = 61023.7441},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "ft^3", .MKSToUnitFactor = 35.314667},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "yd^3", .MKSToUnitFactor = 1.307951},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "Gallone", .MKSToUnitFactor = 264.172052},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "Viertelgallone", .MKSToUnitFactor = 1056.68821},
New UOMUnit() With {.UnitIndex = 5, .UnitName = "Achtelgallone", .MKSToUnitFactor = 2113.37642},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "Unze", .MKSToUnitFactor = 33814.0227},
New UOMUnit() With {.UnitIndex = 7, .UnitName = "m^3", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 8, .UnitName = "cm^3", .MKSToUnitFactor = 1000000},
New UOMUnit() With {.UnitIndex = 9, .UnitName = "mm^3", .MKSToUnitFactor = 1000000000},
New UOMUnit() With {.UnitIndex = 10, .UnitName = "L", .MKSToUnitFactor = 1000},
New UOMUnit() With {.UnitIndex = 11, .UnitName = "dm^3", .MKSToUnitFactor = 1000}}}},
{UnitTypeConstants.igUnitVolumeFlow,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitVolumeFlow,
.SEHasUOM = False,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "m^3/s", .MKSToUnitFactor = 1.0}}}},
{UnitTypeConstants.igUnitEmpty,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitEmpty, .Units = New List(Of UOMUnit)}},
{UnitTypeConstants.igUnitMoment,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitMoment,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "N-m", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "N-mm", .MKSToUnitFactor = 1000},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "N-cm", .MKSToUnitFactor = 100},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "kN-m", .MKSToUnitFactor = 0.001},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "dyne-m", .MKSToUnitFactor = 100000},
New UOMUnit() With {.UnitIndex = 5, .UnitName = "dyne-mm", .MKSToUnitFactor = 100000000},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "dyne-cm", .MKSToUnitFactor = 10000000},
New UOMUnit() With {.UnitIndex = 7, .UnitName = "in-lbf", .MKSToUnitFactor = 8.850746},
New UOMUnit() With {.UnitIndex = 8, .UnitName = "ft-lbf", .MKSToUnitFactor = 0.7375621},
New UOMUnit() With {.UnitIndex = 9, .UnitName = "kips-in", .MKSToUnitFactor = 0.008850746},
New UOMUnit() With {.UnitIndex = 10, .UnitName = "kips-ft", .MKSToUnitFactor = 0.0007375621},
New UOMUnit() With {.UnitIndex = 11, .UnitName = "Kg-m", .MKSToUnitFactor = 0.1019716},
New UOMUnit() With {.UnitIndex = 12, .UnitName = "Kg-mm", .MKSToUnitFactor = 101.971621},
New UOMUnit() With {.UnitIndex = 13, .UnitName = "Kg-cm", .MKSToUnitFactor = 10.197162},
New UOMUnit() With {.UnitIndex = 14, .UnitName = "kN-mm", .MKSToUnitFactor = 1},
New UOMUnit() With {.UnitIndex = 15, .UnitName = "kN-cm", .MKSToUnitFactor = 0.1}}}},
{UnitTypeConstants.igUnitLineEnergyDensity,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitLineEnergyDensity,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "J/m^3", .MKSToUnitFactor = 1},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "cJ/cm^3", .MKSToUnitFactor = 0.0001},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "mJ/mm^3", .MKSToUnitFactor = 0.000001},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "µJ/m^3", .MKSToUnitFactor = 1000000},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "kJ/m^3", .MKSToUnitFactor = 0.001},
New UOMUnit() With {.UnitIndex = 5, .UnitName = "W-s/m^3", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "W-hr/m^3", .MKSToUnitFactor = 0.0002777778},
New UOMUnit() With {.UnitIndex = 7, .UnitName = "kW-hr/m^3", .MKSToUnitFactor = 0.0000002777778},
New UOMUnit() With {.UnitIndex = 8, .UnitName = "erg/m^3", .MKSToUnitFactor = 10000000},
New UOMUnit() With {.UnitIndex = 9, .UnitName = "eV/m^3", .MKSToUnitFactor = 6241506340000000000},
New UOMUnit() With {.UnitIndex = 10, .UnitName = "in-lbf/in^3", .MKSToUnitFactor = 0.0001450377},
New UOMUnit() With {.UnitIndex = 11, .UnitName = "ft-lbf/ft^3", .MKSToUnitFactor = 0.02088543},
New UOMUnit() With {.UnitIndex = 12, .UnitName = "BTU/in^3", .MKSToUnitFactor = 0.00000001553194},
New UOMUnit() With {.UnitIndex = 13, .UnitName = "BTU/ft^3", .MKSToUnitFactor = 0.00002683919}}}},
{UnitTypeConstants.igUnitPressureMod,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitPressureMod,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "Pa", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "mPa", .MKSToUnitFactor = 1000},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "kPa", .MKSToUnitFactor = 0.001},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "MegaPa", .MKSToUnitFactor = 0.000001},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "psi", .MKSToUnitFactor = 0.0001450377},
New UOMUnit() With {.UnitIndex = 5, .UnitName = "ksi", .MKSToUnitFactor = 0.0000001450377},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "psf", .MKSToUnitFactor = 0.02088543},
New UOMUnit() With {.UnitIndex = 7, .UnitName = "ksf", .MKSToUnitFactor = 0.00002088543},
New UOMUnit() With {.UnitIndex = 8, .UnitName = "bar", .MKSToUnitFactor = 0.00001},
New UOMUnit() With {.UnitIndex = 9, .UnitName = "mb", .MKSToUnitFactor = 0.01},
New UOMUnit() With {.UnitIndex = 10, .UnitName = "atm", .MKSToUnitFactor = 0.000009869233},
New UOMUnit() With {.UnitIndex = 11, .UnitName = "N/mm^2", .MKSToUnitFactor = 0.000001}}}},
{UnitTypeConstants.igUnitLineHeatDensity,
New UOMTypeInfo() With {.UnitType = UnitTypeConstants.igUnitLineHeatDensity,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "W/m^3", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "kW/m^3", .MKSToUnitFactor = 0.001},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "W/cm^3", .MKSToUnitFactor = 0.000001},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "W/mm^3", .MKSToUnitFactor = 0.000000001},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "W/in^3", .MKSToUnitFactor = 0.00001638706},
New UOMUnit() With {.UnitIndex = 5, .UnitName = "W/ft^3", .MKSToUnitFactor = 0.02831685},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "BTU/h-ft^3", .MKSToUnitFactor = 0.09662109},
New UOMUnit() With {.UnitIndex = 7, .UnitName = "BTU/hr-in^3", .MKSToUnitFactor = 0.00005591498},
New UOMUnit() With {.UnitIndex = 8, .UnitName = "in-lbf/s-in^3", .MKSToUnitFactor = 0.0001450377},
New UOMUnit() With {.UnitIndex = 9, .UnitName = "ft-lbf/s-ft^3", .MKSToUnitFactor = 0.02088543},
New UOMUnit() With {.UnitIndex = 10, .UnitName = "hp/ft^3", .MKSToUnitFactor = 0.00003797352}}}},
{UnitTypeConstants.igUnitGradient, New UOMTypeInfo() With {
.UnitType = UnitTypeConstants.igUnitGradient,
.Units = New List(Of UOMUnit) From
{
New UOMUnit() With {.UnitIndex = 0, .UnitName = "K/m", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 1, .UnitName = "K/cm", .MKSToUnitFactor = 100},
New UOMUnit() With {.UnitIndex = 2, .UnitName = "K/mm", .MKSToUnitFactor = 1000},
New UOMUnit() With {.UnitIndex = 3, .UnitName = "C/m", .MKSToUnitFactor = 1.0},
New UOMUnit() With {.UnitIndex = 4, .UnitName = "C/cm", .MKSToUnitFactor = 100},
New UOMUnit() With {.UnitIndex = 5, .UnitName = "C/mm", .MKSToUnitFactor = 1000},
New UOMUnit() With {.UnitIndex = 6, .UnitName = "F/ft", .MKSToUnitFactor = 0.54864},
New UOMUnit() With {.UnitIndex = 7, .UnitName = "F/in", .MKSToUnitFactor = 0.04572},
New UOMUnit() With {.UnitIndex = 8, .UnitName = "R/ft", .MKSToUnitFactor = 0.54864},
New UOMUnit() With {.UnitIndex = 9, .UnitName = "R/in", .MKSToUnitFactor = 0.04572}}}}
} 'UOMData

#End Region
#Region "Data structures to load in Units of Measurement  Data"
    ''' <summary>
    ''' Encapsulates the data required to convert SE to working units of measurement 
    ''' </summary>
    ''' <remarks>this must be hand made, not created from solid edge</remarks>
    Public Class UOMTypeInfo

        ''' <summary>
        ''' Defaults SEHasUOM to True, so only table entries that set SEHasUOM = False are kept away
        ''' from the document; the igUnitNull entry sets nothing else and keeps this empty list and
        ''' the enum's default UnitType.
        ''' </summary>
        Public Sub New()
            SEHasUOM = True
            ' Units starts as an empty list rather than Nothing, so ToString's Units.Count and
            ' UnitByName work even for an entry such as igUnitNull whose initializer gives no
            ' units.
            Units = New List(Of UOMUnit)()
        End Sub
        ''' <summary>
        ''' The Solid Edge type this entry describes; it is also the key the entry sits under in
        ''' UOMLookupData.
        ''' </summary>
        Public Property UnitType() As UnitTypeConstants
        ''' <summary>
        ''' When False, SetUnit does nothing and CurrentValueToUnitParameter does not ask the
        ''' document, using the unit with UnitIndex 0 instead.
        ''' </summary>
        Public Property SEHasUOM() As Boolean
        ''' <summary>
        ''' Gives the full enum name including the igUnit prefix, for example igUnitLength, unlike
        ''' TypeName and Name which strip the first six characters.
        ''' </summary>
        Public ReadOnly Property UnitName() As String
            Get
                ' Enum.ToString gives the member name, or the number as text if the value is not a
                ' named member.
                Return UnitType.ToString()
            End Get
        End Property
        ''' <summary>
        ''' CurrentValueToUnitParameter finds the document's unit number here by UnitIndex.
        ''' </summary>
        Public Property Units() As List(Of UOMUnit)

        ''' <summary>
        ''' For the Length entry this gives "UOM: igUnitLength hasUOM: True, units count: 20".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("UOM: {0} hasUOM: {1}, units count: {2}", UnitType, SEHasUOM, Units.Count)
        End Function

        ''' <summary>
        ''' Matches UnitName exactly and case-sensitively, returns the first unit with that name,
        ''' and returns Nothing when none matches; callers turn that Nothing into an exception, a
        ''' zero factor or a False result.
        ''' </summary>
        Public Function UnitByName(unitName As String) As UOMUnit
            ' Exists and First each scan the list, so a hit is found twice; the If guards First,
            ' which would throw on a miss.
            Return If(Units.Exists(Function(u) u.UnitName = unitName), Units.First(Function(u) u.UnitName = unitName), Nothing)
        End Function

    End Class

    ''' <summary>
    ''' unit properties for measurement converstion
    ''' </summary>
    ''' <remarks></remarks>
    Public Class UOMUnit
        ''' <summary>
        ''' The number the document's UnitOfMeasure.Units holds for this unit; SetUnit writes it and
        ''' CurrentValueToUnitParameter searches for it. It is not always the list position: in
        ''' Angle two units share 6, so "'" at position 8 has UnitIndex 7.
        ''' </summary>
        Public Property UnitIndex() As Integer
        ''' <summary>
        ''' Must match, character for character, both what callers pass in and what CurrentUnitName
        ''' builds from the formatted text, for example "ft - in" or "Tonne_(US)".
        ''' </summary>
        Public Property UnitName() As String
        ''' <summary>
        ''' Added after the factor; for "C" in Temperature, 273.15 K gives 273.15 * 1.0 - 273.15 =
        ''' 0. Zero for every unit except the Celsius and Fahrenheit entries.
        ''' </summary>
        Public Property MKSToUnitOffset() As Double = 0
        ''' <summary>
        ''' Number of these units in one MKS unit, so a value converts by multiplying; for "mm" in
        ''' Length the factor is 1000, so 0.5 m gives 500 mm.
        ''' </summary>
        Public Property MKSToUnitFactor() As Double

        Public Overrides Function ToString() As String
            ' The offset appears only when it is non-zero, giving "Unit mm: Factor 1000" or "Unit
            ' C: Offset=-273.15, Factor=1".
            Return If(MKSToUnitOffset = 0, String.Format("Unit {0}: Factor {1}", UnitName, MKSToUnitFactor), String.Format("Unit {0}: Offset={1}, Factor={2}", UnitName, MKSToUnitOffset, MKSToUnitFactor))
        End Function

    End Class


#End Region

    ''' <summary>
    ''' return a list of the measurement ionfo following the UOM type 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetUnitInfos() As List(Of UOMTypeInfo)
        ' ToList builds a new list each call, but the UOMTypeInfo objects in it are the same
        ' instances held by UOMLookupData, so editing one edits the shared table.
        Return UOMLookupData.Values.ToList()
    End Function


    ''' <summary>
    ''' get a list of all names of the units that se supports
    ''' </summary>
    ''' <param name="thisUOMs">the se units of measure</param>
    ''' <param name="unitType">the uom to retrieve the names for</param>
    ''' <returns>list of names of the units that se supports</returns>
    <Runtime.CompilerServices.Extension>
    Function SupportedUnitNames(thisUOMs As SolidEdgeFramework.UnitsOfMeasure, ByVal unitType As UnitTypeConstants) As List(Of String)
        'this used to set the uom by index and read the name, but that changed the units in the document 

        Dim ListOfNames As New List(Of String)

        ' An unknown type returns an empty list rather than throwing.
        If UOMLookupData.ContainsKey(unitType) Then

            ' The units come from the entry taken out of UOMLookupData's values; the document is
            ' neither read nor written.
            Dim uomdata = UOMLookupData.Values(unitType)

            ' Names are added in list order, so the result lines up with the table, including both
            ' Angle units that share UnitIndex 6.
            For Each u In uomdata.Units
                ListOfNames.Add(u.UnitName)
            Next
        End If
        ' Empty for igUnitEmpty, whose entry has no units, and for a type missing from the table.
        Return ListOfNames
    End Function

    ''' <summary>
    ''' Finds names by switching the document through unit numbers 0, 1, 2 and so on and reading the
    ''' name back each time, which changes the document's unit while it runs; the starting number is
    ''' written back at the end.
    ''' </summary>
    <Runtime.CompilerServices.Extension, Obsolete("Changes unit in document!")>
    Function SupportedUnitNamesSE(thisUOMs As SolidEdgeFramework.UnitsOfMeasure, ByVal unitType As UnitTypeConstants) As List(Of String)
        ' Holds the document's UnitOfMeasure for the type; it is fetched again on each pass of the
        ' loop below.
        Dim u As SolidEdgeFramework.UnitOfMeasure
        ' Filled in the order the document's unit numbers are tried, starting at 0.
        Dim ListOfNames As New List(Of String)

        'igUnitEmpty
        If unitType = SolidEdgeFramework.UnitTypeConstants.igUnitEmpty Then
            ' igUnitEmpty returns an empty list before the document is touched.
            Return ListOfNames
        End If

        ' ItemByType returns Nothing when the document does not list this type.
        u = ItemByType(thisUOMs, unitType)

        If u Is Nothing Then
            ' A type the document lacks yields an empty list with nothing written.
            Return ListOfNames
        End If

        Dim savedIndex As Integer = u.Units
        ' Starts empty so the first pass always counts as a change.
        Dim previousText As String = ""
        Dim text As String
        ' Both the unit number written to the document and the count of names found so far.
        Dim index As Integer = 0

        ' Each pass writes the next index into the document and reads back the formatted text. The
        ' loop stops at the first index whose text equals the previous one, or once index 50
        ' has been tried.
        Do
            ' u is looked up again from the collection before each write.
            u = ItemByType(thisUOMs, unitType)
            ' Writing Units changes the document's display unit for this type; the effect shows in
            ' the FormatUnit text read next.
            u.Units = index
            ' Formats a fixed sample value of 1.234 with precision 2, so the text differs between
            ' units only through the unit part and the scaled number.
            text = thisUOMs.FormatUnit(unitType, 1.234, 2).ToString()

            ' On the first pass previousText is still empty, so index 0 is always added.
            If String.IsNullOrEmpty(previousText) Or text <> previousText Then
                ' CurrentUnitName formats again and parses the unit name out of the text, so the
                ' name comes from the unit just written.
                ListOfNames.Add(CurrentUnitName(thisUOMs, unitType))
                previousText = text
                index += 1
            Else
                ' A repeated text ends the search: the number just written gave no new unit.
                Exit Do
            End If

        Loop While index <= 50

        ' Restores the saved number on the u from the last pass, so on a normal return the
        ' document shows the unit it had before the call.
        u.Units = savedIndex
        ' Holds one name per unit number tried before the first repeat, at most 51 names.
        Return ListOfNames
    End Function


    ''' <summary>
    ''' is the unit of measure type supportd in this document
    ''' </summary>
    ''' <param name="thisUOMs">the uoms of the current document</param>
    ''' <param name="unitType">unit of measure type</param>
    ''' <returns>true is the UOM type is supported</returns>
    <Runtime.CompilerServices.Extension>
    Public Function HasUnit(thisUOMs As SolidEdgeFramework.UnitsOfMeasure, ByVal unitType As SolidEdgeFramework.UnitTypeConstants, ByVal unitName As String) As Boolean
        ' Checks only UOMLookupData for the type and name; the document is not consulted, so True
        ' means the table knows the unit, not that the document shows it.
        Return UomLookupUnit(unitType, unitName) IsNot Nothing
    End Function

    ''' <summary>
    ''' Gives the table's UOMUnit for the type and name, or Nothing when either is unknown, by the
    ''' same lookup HasUnit uses.
    ''' </summary>
    <Runtime.CompilerServices.Extension>
    Public Function GetUnitInfo(thisUOMs As SolidEdgeFramework.UnitsOfMeasure, ByVal unitType As SolidEdgeFramework.UnitTypeConstants, ByVal unitName As String) As UOMUnit
        Return UomLookupUnit(unitType, unitName)
    End Function

    ''' <summary>
    ''' set the correct unit of measuirement
    ''' </summary>
    ''' <param name="thisUOMs">the uoms of the current document</param>
    ''' <param name="unitType">unit of measure type</param>
    ''' <param name="unitName">unit name</param>
    ''' <remarks>raises an error if the unit is not supported</remarks>
    <Runtime.CompilerServices.Extension>
    Public Sub SetUnit(thisUOMs As SolidEdgeFramework.UnitsOfMeasure, ByVal unitType As SolidEdgeFramework.UnitTypeConstants, ByVal unitName As String)

        ' The entry is taken from UOMLookupData's values for the requested type.
        Dim typeInfo As UOMTypeInfo = UOMLookupData.Values(unitType)

        ' Types flagged SEHasUOM = False are skipped without error, and the document is left as it
        ' is.
        If typeInfo.SEHasUOM Then

            Dim uom As SolidEdgeFramework.UnitOfMeasure = ItemByType(thisUOMs, unitType)
            Dim u As UOMUnit = typeInfo.UnitByName(unitName)
            ' An unknown unit name throws before anything is written, so a failed call leaves the
            ' document's unit unchanged.
            If u Is Nothing Then
                Throw New IndexOutOfRangeException()
            End If
            ' Example: SetUnit(igUnitLength, "mm") writes 17; for Angle both "° - min - sek" and
            ' "°" write 6.
            uom.Units = u.UnitIndex
        End If
    End Sub

    ''' <summary>
    ''' gets the current unit name for the UOM type
    ''' </summary>
    ''' <param name="thisUOMs">the uoms of the current document</param>
    ''' <param name="unitType">unit of measure type</param>
    ''' <returns>name of unitName for the UOM Type</returns>
    ''' <remarks></remarks>
    <Runtime.CompilerServices.Extension>
    Function CurrentUnitName(thisUOMs As SolidEdgeFramework.UnitsOfMeasure, ByVal unitType As SolidEdgeFramework.UnitTypeConstants) As String
        ' igUnitEmpty has no units, so an empty name comes back without formatting anything.
        If unitType = SolidEdgeFramework.UnitTypeConstants.igUnitEmpty Then
            Return ""
        End If

        ' u is used only to put the document's unit number into the error message below.
        Dim u As SolidEdgeFramework.UnitOfMeasure = ItemByType(thisUOMs, unitType)

        Dim u_split() As String


        ' The sample 1.234 is formatted with precision 2 in the document's current unit and split
        ' on single spaces; the number of words decides how the name is put together.
        u_split = thisUOMs.FormatUnit(unitType, 1.234, 2).ToString().Split(" "c)

        ' Two words, such as "1.23 mm", give the second word, "mm".
        If u_split.Count = 2 Then
            Return u_split(1)
        ElseIf u_split.Count = 4 Then
            Return u_split(1) + " - " + u_split(3)
        ElseIf u_split.Count = 5 And (u_split(1) = "ft" Or u_split(1) = "'") Then
            Return u_split(1) + " - " + u_split(4)
        ElseIf u_split.Count = 8 And (u_split(1) = "°") Then
            Return u_split(1) + " - " + u_split(4) + " - " + u_split(7)
        ElseIf u_split.Count = 8 And (u_split(1) = "Grad") Then
            Return u_split(1) + " - " + u_split(4) + " - " + u_split(7)
        ElseIf u_split.Count = 3 And (u_split(1) = "Tonne") Then
            ' Any other word layout throws ArgumentException naming the unit number and type.
            Return u_split(1) + "_" + u_split(2)
        Else
            'igUnitSpecVolHeatCoeff(33) not suppored in SE VB API?
            Throw New ArgumentException("Unit " + CStr(u.Units) + " in " + unitType.ToString + " not supported")
        End If

    End Function

#Region "unit of measure info retrieval"

    ''' <summary>
    ''' gets the unit of measurement from the unit type
    ''' </summary>
    ''' <param name="thisUOMs">the uoms of the current document</param>
    ''' <param name="unitType">unit of measure type</param>
    ''' <returns>null if not found   </returns>
    ''' <remarks></remarks>
    <Runtime.CompilerServices.Extension>
    Public Function ItemByType(thisUOMs As SolidEdgeFramework.UnitsOfMeasure, ByVal unitType As SolidEdgeFramework.UnitTypeConstants) As SolidEdgeFramework.UnitOfMeasure
        ' Stays Nothing when the document lists no unit of this type, which is what callers test
        ' for.
        Dim result As SolidEdgeFramework.UnitOfMeasure = Nothing
        ' The COM collection is indexed from 1 to Count.
        For i As Integer = 1 To thisUOMs.Count
            If thisUOMs.Item(i).Type = unitType Then
                ' The first item of the matching type wins, and the loop stops there.
                result = thisUOMs.Item(i)
                Exit For
            End If
        Next

        ' Nothing when no item matched, including when the collection is empty.
        Return result
    End Function

    ''' <summary>
    ''' does this document have supported measurements
    ''' </summary>
    ''' <param name="thisUOMs">the uoms of the current document</param>
    ''' <param name="unitType">unit of measure type</param>
    ''' <returns>true is see suppported the uom</returns>
    <Runtime.CompilerServices.Extension>
    Public Function HasSupportedUnits(thisUOMs As SolidEdgeFramework.UnitsOfMeasure, ByVal unitType As UnitTypeConstants) As Boolean
        ' Stays False unless a matching type is found in the document.
        Dim hasSuppoted As Boolean = False
        ' igUnitNull returns False at once without scanning the document.
        If unitType = UnitTypeConstants.igUnitNull Then
            Return hasSuppoted
        End If

        ' Scans the document's own collection from 1 to Count; UOMLookupData is not consulted, so
        ' True means the document lists the type.
        For i As Integer = 1 To thisUOMs.Count
            If thisUOMs.Item(i).Type = unitType Then
                hasSuppoted = True
                ' The first match settles the answer, so the scan stops there.
                Exit For
            End If
        Next
        ' False when the loop ends without a match, including for an empty collection.
        Return hasSuppoted

    End Function

#End Region

#Region "seargh for names"
    ''' <summary>
    ''' get the unit of measure type by the name given ie just the name of the type.
    ''' </summary>
    ''' <param name="thisUOMs">the uoms of the current document</param>
    ''' <param name="uomName">uom type name without the leading "igUnit"</param>
    ''' <returns>the uom if is found </returns>
    ''' <remarks></remarks>
    <Runtime.CompilerServices.Extension>
    Public Function LookupUnitTypeByName(ByVal thisUOMs As SolidEdgeFramework.UnitsOfMeasure, ByVal uomName As String) As SolidEdgeFramework.UnitTypeConstants
        ' Only types the document lists can match, since the scan runs over the document's
        ' collection rather than the enum.
        For i As Integer = 1 To thisUOMs.Count
            ' Substring(6) drops the six-character "igUnit" prefix, and both sides are lowered, so
            ' "length" or "LENGTH" matches igUnitLength; a name passed with its prefix does not
            ' match.
            If thisUOMs.Item(i).Type.ToString().Substring(6).ToLower() = uomName.ToLower() Then
                ' The first matching item's type is returned.
                Return thisUOMs.Item(i).Type
            End If
        Next
        ' igUnitNull means no match; HasSupportedUnits also returns False for that value.
        Return SolidEdgeFramework.UnitTypeConstants.igUnitNull
    End Function

    ''' <summary>
    ''' get the unit of measure type by the name given ie just the name of the type.
    ''' </summary>
    ''' <param name="thisUOMs">the uoms of the current document</param>
    ''' <param name="uomName">uom type name without the leading "igUnit"</param>
    ''' <returns>the uom if is found </returns>
    ''' <remarks></remarks>
    <Runtime.CompilerServices.Extension, Obsolete("Use LookupUnitTypeByName")>
    Public Function SupportedUnitTypeByName(ByVal thisUOMs As SolidEdgeFramework.UnitsOfMeasure, ByVal uomName As String) As SolidEdgeFramework.UnitTypeConstants
        ' Returns exactly what LookupUnitTypeByName returns for the same arguments.
        Return LookupUnitTypeByName(thisUOMs, uomName)
    End Function

    ''' <summary>
    ''' get the unit type by the name given ie just the name of the unit type 
    ''' </summary>
    ''' <param name="thisUOMs">the uoms of the current document</param>
    ''' <param name="Name">name of the unit type .. with or without the lead "igUnit"</param>
    ''' <returns></returns>
    ''' <remarks>given with out is much faster</remarks>
    <Runtime.CompilerServices.Extension>
    Public Function HasTypeName(ByVal thisUOMs As SolidEdgeFramework.UnitsOfMeasure, ByVal Name As String) As Boolean
        ' A name that already has the prefix is checked as given; the document is not consulted on
        ' either branch.
        If Name.StartsWith("igUnit") Then
            'fast
            Return System.Enum.IsDefined(GetType(SolidEdgeFramework.UnitTypeConstants), Name)
        Else
            ' Other names get the prefix added, so "Length" is checked as "igUnitLength";
            ' Enum.IsDefined compares strings case-sensitively, so "length" gives False.
            Return System.Enum.IsDefined(GetType(SolidEdgeFramework.UnitTypeConstants), "igUnit" + Name)
        End If
    End Function

#End Region

#Region "conversion routines"

    ''' <summary>
    ''' get the current value of the UOM in the current unit of the document
    ''' </summary>
    ''' <param name="thisUOMs">the uoms of the current document</param>
    ''' <param name="unitType">unit of measure type</param>
    ''' <param name="value">value in MKS system</param>
    ''' <returns></returns>
    ''' <remarks>parses the number from the value formatted by Solid Edge</remarks>
    <Runtime.CompilerServices.Extension>
    Public Function ValueToUnitValue(thisUOMs As SolidEdgeFramework.UnitsOfMeasure, unitType As UnitTypeConstants, value As Double) As Double
        ' Stays 0 when the text cannot be parsed, because TryParse leaves 0 in v on failure.
        Dim v As Double
        ' The document formats the MKS value in its current unit, and only the first
        ' space-separated word is parsed, using the current culture's number format.
        Double.TryParse(thisUOMs.FormatUnit(unitType, value).ToString().Split(" "c)(0), v)
        ' The parse result is not checked, so a failed parse and a true zero both give 0.
        Return v
    End Function


    ''' <summary>
    ''' the factors to convert the current value in the current unit to the MKS unit system
    ''' </summary>
    ''' <param name="thisUOMs">the uoms of the current document</param>
    ''' <param name="unitType">unit of measure type</param>
    ''' <param name="unitOffset">the offset </param>
    ''' <returns>current value converter to MKS factor</returns>
    ''' <remarks></remarks>
    <Runtime.CompilerServices.Extension>
    Public Function CurrentValueToUnitParameter(thisUOMs As SolidEdgeFramework.UnitsOfMeasure, unitType As UnitTypeConstants, ByRef unitOffset As Double) As Double
        ' Reset first so the ByRef offset is 0 for every unit that has none.
        unitOffset = 0
        ' The entry is taken from UOMLookupData's values for the requested type.
        Dim utype As UOMTypeInfo = UOMLookupData.Values(unitType)
        ' Stays 0 for types with SEHasUOM = False.
        Dim idx As Integer = 0
        ' For types flagged SEHasUOM = False the document is never asked, and unit number 0 is
        ' used. Those types all hold a single unit.
        If utype.SEHasUOM Then
            ' The type must be present in the document, since ItemByType returns Nothing when it
            ' is missing.
            idx = ItemByType(thisUOMs, unitType).Units
        End If
        ' The document's current Units value is matched against UnitIndex, not taken as a list
        ' position, since Angle holds two units with UnitIndex 6. A value that no unit has
        ' throws ArgumentOutOfRangeException from the List indexer.
        Dim u As UOMUnit = utype.Units(utype.Units.FindIndex(Function(x) x.UnitIndex = idx))
        ' Non-zero only for the Celsius and Fahrenheit units.
        unitOffset = u.MKSToUnitOffset
        ' Example: a Temperature document on unit 3 gives factor 1.8 and offset -459.67, so 300 K
        ' becomes 300 * 1.8 - 459.67 = 80.33.
        Return u.MKSToUnitFactor
    End Function


    ''' <summary>
    ''' the factors to convert the current value in the current unit to the MKS unit system
    ''' </summary>
    ''' <param name="thisUOMs">the uoms of the current document</param>
    ''' <param name="unitType">unit of measure type</param>
    ''' <returns>current value converter to MKS factor</returns>
    ''' <remarks></remarks>
    <Runtime.CompilerServices.Extension, Obsolete("Use CurrentValueToUnitParameter().")>
    Public Function CurrentValueToUnitFactor(thisUOMs As SolidEdgeFramework.UnitsOfMeasure, unitType As UnitTypeConstants) As Double
        ' Receives the offset, which is then discarded.
        Dim offset As Double = 0
        ' Only the factor comes back, so for Celsius or Fahrenheit the offset is lost and the
        ' caller cannot convert the value fully.
        Return CurrentValueToUnitParameter(thisUOMs, unitType, offset)
    End Function

    ''' <summary>
    ''' get the MKS from the Solid edge name, ie get the ratio of measurmnt for the supplied unit to the MKS unit
    ''' </summary>
    ''' <param name="thisUOMs">the uoms of the current document</param>
    ''' <param name="unitType">unit of measure type</param>
    ''' <param name="unitName">unit name</param>
    ''' <param name="unitOffset">the offset </param>
    ''' <returns>zero if the unit is not found, or units is nothing</returns>
    ''' <remarks></remarks>
    <Runtime.CompilerServices.Extension>
    Public Function UnitNameToUnitParameter(thisUOMs As SolidEdgeFramework.UnitsOfMeasure, unitType As UnitTypeConstants, ByVal unitName As String, ByRef unitOffset As Double) As Double
        ' Stays 0 when the name is not in the type's list, and that 0 is the not-found result.
        Dim factor As Double = 0
        ' Reset first so the ByRef offset is 0 on every path, including the early return.
        unitOffset = 0
        ' An empty name returns 0 without looking at the table.
        If unitName = "" Then
            Return 0
        Else
            ' The name must match a table UnitName exactly; the document is not consulted.
            Dim u As UOMUnit = UOMLookupData.Values(unitType).UnitByName(unitName)
            If u IsNot Nothing Then
                factor = u.MKSToUnitFactor
                ' Example: "F" in Temperature gives factor 1.8 and offset -459.67.
                unitOffset = u.MKSToUnitOffset
            End If
            ' 0 means the name was not found, because no table entry has a zero factor.
            Return factor
        End If
    End Function

    ''' <summary>
    ''' get the MKS from the Solid edge name, ie get the ratio of measurmnt for the supplied unit to the MKS unit
    ''' </summary>
    ''' <param name="thisUOMs">the uoms of the current document</param>
    ''' <param name="unitType">unit of measure type</param>
    ''' <param name="unitName">unit name</param>
    ''' <returns>zero if the unit is not found, or units is nothing</returns>
    ''' <remarks></remarks>
    <Runtime.CompilerServices.Extension, Obsolete("Use UnitNameToUnitParameter()")>
    Public Function UnitNameToUnitFactor(thisUOMs As SolidEdgeFramework.UnitsOfMeasure, unitType As UnitTypeConstants, ByVal unitName As String) As Double
        ' Receives the offset, which is then discarded.
        Dim offset As Double = 0
        ' Only the factor comes back, so offset units such as "C" convert without their shift.
        Return UnitNameToUnitParameter(thisUOMs, unitType, unitName, offset)
    End Function

    ''' <summary>
    ''' gets the value in the measuremnt as show to the user from a given MKS value and a unit type and name
    ''' </summary>
    ''' <param name="value">number in the MKS unit system</param>
    ''' <param name="unitType">unit of measure type</param>
    ''' <param name="unitName">unit name</param>
    ''' <returns>value in the specified measuremnt slected by the user given the unitName</returns>
    ''' <remarks>just does the conversion, does not care about user preferences</remarks>
    <Runtime.CompilerServices.Extension>
    Public Function MKSToUnitValue(value As Double, unitType As UnitTypeConstants, ByVal unitName As String) As Double
        ' The conversion works from the table alone; the document's current unit plays no part.
        Dim u As UOMUnit = UOMLookupData.Values(unitType).UnitByName(unitName)
        If u Is Nothing Then
            ' An unknown unit name throws IndexOutOfRangeException with a message instead of
            ' returning a value.
            Throw New IndexOutOfRangeException("Unit type unknown")
        End If

        If unitName = "" Then
            Return 0
        Else
            If u.MKSToUnitOffset <> 0 Then
                ' Example: 300 K to "C" gives 300 * 1.0 + (-273.15) = 26.85.
                Return value * u.MKSToUnitFactor + u.MKSToUnitOffset
            Else
                ' Example: 0.025 m to "mm" gives 0.025 * 1000 = 25.
                Return value * u.MKSToUnitFactor
            End If
        End If
    End Function

    ''' <summary>
    ''' gets the value in the measuremnt as show to the user from a given MKS value and a unit type and name
    ''' </summary>
    ''' <param name="value">number in the MKS unit system</param>
    ''' <param name="unitType">unit of measure type</param>
    ''' <param name="unitName">unit name</param>
    ''' <param name="precision">number of decimal points to format the number to</param>
    ''' <returns>value in the specified measuremnt slected by the user given the unitName</returns>
    ''' <remarks>just does the conversion, does not care about user preferences</remarks>
    <Runtime.CompilerServices.Extension>
    Public Function MKSToUnitValue(value As Double, unitType As UnitTypeConstants, ByVal unitName As String, ByVal precision As Integer) As String
        ' Unknown names throw here, in the numeric overload, before any formatting.
        Dim result As Double = MKSToUnitValue(value, unitType, unitName)
        ' The precision sets the count of fixed decimals; precision 2 gives the pattern "0.00".
        Dim format As String = String.Format("0.{0}", New String("0"c, precision))
        ' Values above 1e13, such as eV factors applied to a few joules, switch to three-decimal
        ' scientific notation whatever the precision, so 2e13 prints as "2.000e+13".
        If result > 1.0E+13 Then
            format = "0.000e+0"
        End If
        ' Underscores in table names become spaces for display, so "Tonne_(US)" prints as "Tonne
        ' (US)".
        Dim desc As String = unitName.Replace("_", " ")
        ' Example: 300 K, "C", precision 2 gives "26.85 C"; the number uses the current culture's
        ' decimal separator.
        Return result.ToString(format) + " " + desc
    End Function

    ''' <summary>
    ''' extracts the name of the type of the uom
    ''' </summary>
    ''' <param name="thisUOM">the uom to extract the name from</param>
    ''' <returns>uom typename</returns>
    ''' <remarks></remarks>
    <Runtime.CompilerServices.Extension>
    Public Function Name(thisUOM As SolidEdgeFramework.UnitOfMeasure) As String
        ' Drops the six-character "igUnit" prefix from the item's type name, so a Length item
        ' gives "Length".
        Return thisUOM.Type.ToString.Substring(6)
    End Function

    ''' <summary>
    ''' gettr the name of the unit type
    ''' </summary>
    ''' <param name="thisUOMType">the uomtype as a </param>
    ''' <returns>the name of the uom</returns>
    ''' <remarks></remarks>
    <Runtime.CompilerServices.Extension>
    Public Function TypeName(thisUOMType As SolidEdgeFramework.UnitTypeConstants) As String
        ' The same prefix stripping applied to a bare enum value: igUnitMass gives "Mass".
        Return thisUOMType.ToString().Substring(6)

    End Function

    ''' <summary>
    ''' gets an array of the supported unit types
    ''' </summary>
    ''' <param name="thisUOMType"></param>
    ''' <returns>a array of the unit o measure types supported by solid edge, ie without the leading "igUnit" </returns>
    ''' <remarks></remarks>
    <Runtime.CompilerServices.Extension>
    Function AllTypeNames(thisUOMType As SolidEdgeFramework.UnitTypeConstants) As String()
        ' Lists every name defined in the enum, not only the types a document holds or the table
        ' knows.
        Dim names() As String = System.Enum.GetNames(GetType(SolidEdgeFramework.UnitTypeConstants))
        For i As Integer = 0 To names.Count() - 1
            ' Each name loses its first six characters, the "igUnit" prefix, in place in the
            ' array.
            names(i) = names(i).Substring(6)
        Next
        ' The names come back in the order Enum.GetNames gives them.
        Return names
    End Function

#End Region

    ''' <summary>
    ''' gets the data for the parameters for a giovwn unitTyoe and unitName
    ''' </summary>
    ''' <param name="uomType"></param>
    ''' <param name="unitName"></param>
    ''' <returns>the unit info for the type and name supplied</returns>
    ''' <remarks></remarks>
    Private Function UomLookupUnit(uomType As SolidEdgeFramework.UnitTypeConstants, ByVal unitName As String) As UOMUnit
        ' HasUnit and GetUnitInfo both go through here, so neither reads the document.
        Dim typeInfo As UOMTypeInfo = UOMLookupData.Values(uomType)
        If typeInfo Is Nothing Then
            ' Nothing is the not-found result that HasUnit turns into False.
            Return Nothing
        Else
            ' The name must match exactly; a miss also gives Nothing.
            Return typeInfo.UnitByName(unitName)
        End If
    End Function
    ''' <summary>
    ''' formated numbers have either one or two words
    ''' 1. 123 mm
    ''' 2. 123 30'5"
    ''' </summary>
    ''' <param name="FormatedValue">text to parse to a double </param>
    ''' <returns>value as a double else 0 if we cannot parse</returns>
    ''' <remarks></remarks>
    Private Function ValueFromFormatUnitString(ByVal FormatedValue As String) As Double
        ' Stays 0 when parsing fails, since TryParse leaves 0 on failure.
        Dim v As Double

        ' Split on single spaces, the same way CurrentUnitName and ValueToUnitValue split
        ' FormatUnit text.
        Dim words() As String = FormatedValue.Split(" "c)

        ' Two words, such as "123 mm", parse the first word, giving 123.
        If words.Count = 2 Then
            'there is a value and a units
            Double.TryParse(words(0), v)
        Else
            'handle the multiple parameterstring ' 0' 2" 4/2
            If words(0).Length < 7 Then
                'this is probably only a valid value with no unit in it
                'no chnce of a 6 digit result either
                Return 1
            End If
            ' A first word of seven or more characters is parsed as the number and the rest of the
            ' text is ignored.
            Double.TryParse(words(0), v)
        End If
        ' 0 when the parse failed.
        Return v
    End Function

End Module
