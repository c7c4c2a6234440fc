''' <summary>
''' Ukladá mesiac a rok
''' </summary>
''' <remarks></remarks>
Public Interface iObdobie

#Region "Vlastnosti"

    ''' <summary>
    ''' The contract sets no range, so checking month 1–12 and a valid year is up to each
    ''' implementer.
    ''' </summary>
    Property iMesiac As Integer
    Property iRok As Integer

#End Region


End Interface
