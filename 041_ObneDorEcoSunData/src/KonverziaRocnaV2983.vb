' Registers one conversion rule that strips the time of day from the Datum of every
' tPenaznyDennikDoklad and of each of its Polozky items. Konvertuj loads all documents through an
' XPO query on one unit of work. It sets AplikacnaLogikaVypnuta on each object before changing it
' and commits once per document.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo

Public Class KonverziaRocnaV2983
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then PridajPravidlo(new KonverznePravidloZmena1(oAplikaciaData), Me)

    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.vzYMAXZMIN
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Using uow = New UnitOfWorkEcoSun(oAplikaciaData)
                Dim ZoznamPokladna = (From p In New XPQuery(Of tPenaznyDennikDoklad)(uow)
                                      Select p).ToList
                For Each Pokladna In ZoznamPokladna
                    Pokladna.AplikacnaLogikaVypnuta = True
                    ' .Date keeps the calendar day and zeroes the time, so 5 March 14:30 becomes 5
                    ' March 00:00. A value already at midnight is unchanged.
                    Pokladna.Datum = Pokladna.Datum.Date
                    For Each Obal As tPenaznyDennik In Pokladna.Polozky
                        Obal.AplikacnaLogikaVypnuta = True
                        Obal.Datum = Obal.Datum.Date
                    Next
                    ' The commit sits inside the loop, so each document is saved with its items
                    ' separately. If a later document fails, the earlier ones are already stored.
                    uow.CommitChanges()
                Next

            End Using

            Return True
        End Function
    End Class
End Class
