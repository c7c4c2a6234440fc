' Holds, for one tPamMzdyVypocet record, the attributes of its PracPomer that DajVyber projects
' and then filters against a posting definition.
Option Compare Binary
Option Explicit On
Option Strict On
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class tPamUctovnaDavka
    Private Class VyberPreDefiniciu
        Public Property zp As tZdravPoistovna
        Public Property hs As tHS
        Public Property DruhPracPomeru As enumDruhPracovnehoPomeru
        Public Property PracFunkcia As enumKategoriaCinnostPam
        Public Property Oid As Guid

        Public Property NepocitatSF As Boolean
    End Class
End Class
