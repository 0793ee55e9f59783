' A plain stand-in for one unit type of a CAD host document: the units that the host shows for
' the type, in number order, and the number of the current one.
Public Class StandInUnitOfMeasure
    Implements UnitOfMeasure

    Private ReadOnly shownUnits As (Label As String, Factor As Double, Offset As Double)()

    ''' <param name="shownUnits">each unit's label, its factor from MKS and its offset</param>
    Public Sub New(unitType As UnitTypeConstants, ParamArray shownUnits() As (Label As String, Factor As Double, Offset As Double))
        Type = unitType
        Me.shownUnits = shownUnits
    End Sub

    Public ReadOnly Property Type As UnitTypeConstants Implements UnitOfMeasure.Type

    Public Property Units As Integer Implements UnitOfMeasure.Units

    ''' <summary>
    ''' The MKS value in the current unit, as "number label"; a number past the last unit shows
    ''' the last unit.
    ''' </summary>
    Friend Function Format(value As Double, precision As Integer) As String
        Dim shown = shownUnits(Math.Min(Units, shownUnits.Length - 1))
        Return (value * shown.Factor + shown.Offset).ToString("F" & precision) & " " & shown.Label
    End Function
End Class
