''' <summary>
''' označuje dokument, ktorý je schvalovaný
''' </summary>
''' <remarks></remarks>
Public Interface iSchvalovanie

    ''' <summary>
    ''' Only the state is writable here; Agenda is fixed by the implementing type.
    ''' </summary>
    Property StavSchvalenia As eWfsStavZaznamu

    ReadOnly Property Agenda As eWfsAgenda

End Interface
