''' <summary>
''' A caption in one language, read by EnumTranslator from attributes such as DescriptionEN.
''' </summary>
Public Interface IDescriptionML(Of T)
    ReadOnly Property Description As T
End Interface
