''' <summary>
''' A description, a note and an image choice held together as one value.
''' </summary>
Public Structure sInfoText
    Dim lpopis As String
    Dim lPoznamka As String
    Dim lObrazok As ObneDor.Fw.Base.EnumObrazok
End Structure
