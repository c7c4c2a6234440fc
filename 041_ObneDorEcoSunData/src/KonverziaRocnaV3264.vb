' Adds one structural-check rule whose Konvertuj recalculates money-journal documents. It queries
' every tPenaznyDennikDoklad with a non-Nothing Mena, calls Prepocet on each one and commits the
' session after each. The whole pass shares one UnitOfWorkEcoSun that is disposed when the loop
' ends.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class KonverziaRocnaV3264
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    ' definicia konverznych pravidiel, ktore sa aplikuju pri kontrole struktury databazy
    ' novo pridane konverzne pravidlo treba vlozit na prve volne zaujate cislo
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.eKontrolaStruktury
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean

            Using XPSession As New UnitOfWorkEcoSun(oAplikaciaData)
                ' ToList loads the filtered documents up front, so commits made inside the loop do
                ' not change the list being walked.
                Dim XPCollection As List(Of tPenaznyDennikDoklad) = (From x As tPenaznyDennikDoklad In XPSession.Query(Of tPenaznyDennikDoklad)() Where x.Mena IsNot Nothing).ToList

                For Each PenaznyDennikDoklad As tPenaznyDennikDoklad In XPCollection
                    PenaznyDennikDoklad.Prepocet()
                    ' Committing per document means the documents already recalculated stay saved
                    ' if a later Prepocet throws.
                    XPSession.CommitChanges()
                Next
            End Using

            ' Konvertuj returns True whenever the loop completes; only an exception ends it
            ' otherwise.
            Return True
        End Function
    End Class
End Class
