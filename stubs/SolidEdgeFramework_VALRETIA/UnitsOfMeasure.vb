' A plain stand-in for the CAD host's type library: the units of measure of a document.
Public Interface UnitsOfMeasure
    ReadOnly Property Count As Integer
    ''' <summary>The unit types of the document, from 1 through Count.</summary>
    Function Item(index As Integer) As UnitOfMeasure
    ''' <summary>The value's text as the document shows it: number, space, unit.</summary>
    Function FormatUnit(unitType As UnitTypeConstants, value As Double, Optional precision As Integer = 2) As Object
End Interface
