''' <summary>
''' Interface pre pracu z Helios API
''' </summary>
Public Interface IHeliosAPIClient
    ''' <summary>
    ''' Stiahne všetky dostupné objednávky z Helios API
    ''' </summary>
    ''' <returns>Tuple s Boolean vysledkom a List(Of HeliosOrderResponse)</returns>
    Function StiahniVsetkyObjednavky(datumOd As Date, datumDo As Date) As (Boolean, List(Of HeliosOrderResponse))
    ''' <summary>
    ''' Takes the same date range as StiahniVsetkyObjednavky and returns the same tuple, Boolean
    ''' first and orders second, wrapped in a Task.
    ''' </summary>
    Function StiahniVsetkyObjednavkyAsync(datumOd As Date, datumDo As Date) As Task(Of (Boolean, List(Of HeliosOrderResponse)))

End Interface
