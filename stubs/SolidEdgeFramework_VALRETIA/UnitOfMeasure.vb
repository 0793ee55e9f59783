' A plain stand-in for the CAD host's type library: one unit type of a document.
Public Interface UnitOfMeasure
    ReadOnly Property Type As UnitTypeConstants
    ''' <summary>The number of the unit that the document shows for this type.</summary>
    Property Units As Integer
End Interface
