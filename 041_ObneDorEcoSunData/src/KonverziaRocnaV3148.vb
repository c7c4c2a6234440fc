' Adds one structural-check conversion rule to the KonverzBase pipeline. Its Konvertuj works in
' three ordered passes on a single UnitOfWorkEcoSun session. First, every tPenaznyDennikDoklad and
' each of its Polozky gets its Datum cut to the Date part, with a commit after each document. Then
' PrecislovaniePoradovychCisielPD runs on the same session. Finally, each document that has a Mena
' is put through Prepocet.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class KonverziaRocnaV3148
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        ' The rule is registered only while Pravidla has no entries, so a later call on a filled
        ' list adds nothing more.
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
                ' ToList fixes the set of documents before the loop starts, so CommitChanges
                ' inside the loop does not run against a live query.
                Dim XPCollection As List(Of tPenaznyDennikDoklad) = (From p In New XPQuery(Of tPenaznyDennikDoklad)(XPSession) Select p).ToList

                For Each PenaznyDennikDoklad As tPenaznyDennikDoklad In XPCollection
                    ' AplikacnaLogikaVypnuta is switched on before Datum is assigned, so the flag
                    ' is already set when the property changes; the same order is kept for each
                    ' item below.
                    PenaznyDennikDoklad.AplikacnaLogikaVypnuta = True
                    ' Taking .Date keeps the day and drops the time: a value at 14:35 becomes
                    ' 00:00 of the same day.
                    PenaznyDennikDoklad.Datum = PenaznyDennikDoklad.Datum.Date

                    For Each PenaznyDennik As tPenaznyDennik In PenaznyDennikDoklad.Polozky
                        PenaznyDennik.AplikacnaLogikaVypnuta = True
                        PenaznyDennik.Datum = PenaznyDennik.Datum.Date
                    Next

                    XPSession.CommitChanges()
                Next

                ' This runs only after every document's date changes have been committed.
                DataSpolfunEcoSun.PrecislovaniePoradovychCisielPD(XPSession)

                ' Documents whose Mena is Nothing are left out of the Prepocet pass.
                Dim XPCollection2 As List(Of tPenaznyDennikDoklad) = (From x As tPenaznyDennikDoklad In XPSession.Query(Of tPenaznyDennikDoklad)() Where x.Mena IsNot Nothing).ToList
                For Each PenaznyDennikDoklad As tPenaznyDennikDoklad In XPCollection2
                    PenaznyDennikDoklad.Prepocet()
                    XPSession.CommitChanges()
                Next
            End Using

            Return True
        End Function
    End Class
End Class
