''' <summary>
''' Extension that returns True for movement types whose Kod is 100 to 102, 105, 115 to 119, 200 to
''' 202, 205, 215 to 219, or any value from 250 through 259, and False for every other code.
''' </summary>
Public Module tTypPohybuExtensions
  <System.Runtime.CompilerServices.Extension>
  Public Function MozemAplikovatNeulozitDokBezNapojeniaNaObj(typPohybu As tTypPohybu) As Boolean

    Dim lNeulozitDokBezNapojeniaNaObj As Boolean

    lNeulozitDokBezNapojeniaNaObj = {
      100,
      101,
      102,
      105,
      115,
      116,
      117,
      118,
      119,
      200,
      201,
      202,
      205,
      215,
      216,
      217,
      218,
      219
    }.Contains(typPohybu.Kod)

    Dim lHo2AUhrada As Boolean = (typPohybu.Kod >= 250) AndAlso (typPohybu.Kod < 260)

    Return lNeulozitDokBezNapojeniaNaObj OrElse lHo2AUhrada

  End Function

End Module
