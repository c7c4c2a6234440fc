' Reassigns the agenda of tSaldo records by document-type prefix: types starting with 202 or 204
' get InéPohľadávky, and types starting with 102 get InéZaväzky. Both queries and the commit run
' in one unit of work that the Using block disposes, and the rule reports True whenever nothing
' throws.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class KonverziaV1235
  Inherits KonverzBase


    Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()

        MyBase.InicializaciaPravidiel()

        If (Pravidla.Count = 0) Then
            
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)

        End If


    End Sub

    

#Region "Implementacne Pravidla"


    Public Class KonverznePravidloZmena1

        Inherits KonverznePravidlo

        Sub New(ByVal lAplikaciaData As AplikaciaData)

            MyBase.New(lAplikaciaData)

            Druh = eDruhKonverzie.ZmenaKodu
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical

        End Sub

        Public Overrides Function Validacia() As Boolean

            Return True

        End Function

        Public Overrides Function Konvertuj() As Boolean

            Using Uow As New UnitOfWorkEcoSun(oAplikaciaData)

                'Saldo - Pohladavky
                Dim xq = From s As tSaldo In New DevExpress.Xpo.XPQuery(Of tSaldo)(Uow) Where CInt(s.Agenda) <> 6 AndAlso (s.TypDokladu.StartsWith("202") OrElse s.TypDokladu.StartsWith("204"))

                ' Records whose Agenda already casts to 6 are excluded by the query, so only the
                ' other matching records are reassigned.
                For Each Saldo As tSaldo In xq

                    Saldo.Agenda = eSaldoAgenda.InéPohľadávky

                Next


                'Saldo - Zavazky
                Dim yq = From s As tSaldo In New DevExpress.Xpo.XPQuery(Of tSaldo)(Uow) Where CInt(s.Agenda) <> -6 AndAlso (s.TypDokladu.StartsWith("102"))

                ' This second query excludes Agenda -6 instead. A type starting with 102 cannot
                ' also start with 202 or 204, so the two loops never touch the same record.
                For Each Saldo As tSaldo In yq
                    Saldo.Agenda = eSaldoAgenda.InéZaväzky
                Next

              

                Uow.CommitChanges()


            End Using

            Return True

        End Function

    End Class

#End Region


End Class
