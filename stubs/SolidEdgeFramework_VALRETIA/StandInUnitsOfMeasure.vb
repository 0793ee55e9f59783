' A plain stand-in for the units of measure of a CAD host document: it carries a unit of
' measure for some unit types and formats values in their current units.
Public Class StandInUnitsOfMeasure
    Implements UnitsOfMeasure

    Private ReadOnly carried As List(Of StandInUnitOfMeasure)

    Public Sub New(ParamArray unitsOfMeasure() As StandInUnitOfMeasure)
        carried = New List(Of StandInUnitOfMeasure)(unitsOfMeasure)
    End Sub

    Public ReadOnly Property Count As Integer Implements UnitsOfMeasure.Count
        Get
            Return carried.Count
        End Get
    End Property

    Public Function Item(index As Integer) As UnitOfMeasure Implements UnitsOfMeasure.Item
        Return carried(index - 1)
    End Function

    ''' <summary>
    ''' Formats with the first unit of measure of the type; a type not carried throws
    ''' InvalidOperationException.
    ''' </summary>
    Public Function FormatUnit(unitType As UnitTypeConstants, value As Double, Optional precision As Integer = 2) As Object Implements UnitsOfMeasure.FormatUnit
        Return carried.First(Function(u) u.Type = unitType).Format(value, precision)
    End Function
End Class
