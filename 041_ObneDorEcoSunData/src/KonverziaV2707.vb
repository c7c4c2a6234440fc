' Copies the ZalohyZapnute and ZalohyNeskladovaOid values from tNastaveniaShopGlobal onto every
' tNastaveniaShopPocitac record, then commits in one unit of work. Both global values are read
' first, each by its own query. They are then written into each per-computer record, so all
' computer records end up with the same two values.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class KonverziaV2707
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

#Region "1. Zmena na enum"
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.KonverziaUpgrade
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim lUspech As Boolean = False
            Using lUnitOfWork As New UnitOfWorkEcoSun(oAplikaciaData)
                ' FirstOrDefault takes the first global record the query returns. If there is no
                ' global record, both values are their type defaults, and those defaults are
                ' written to every computer record.
                Dim lZalohyZapnute As Boolean = (From g In New XPQuery(Of tNastaveniaShopGlobal)(lUnitOfWork) Select g.ZalohyZapnute).FirstOrDefault
                Dim lZalohyNeskladovaOid As Guid = (From g In New XPQuery(Of tNastaveniaShopGlobal)(lUnitOfWork) Select g.ZalohyNeskladovaOid).FirstOrDefault
                Dim lListNastaveniaPocitac = From pc In New XPQuery(Of tNastaveniaShopPocitac)(lUnitOfWork) Select pc
                For Each lNastavenia In lListNastaveniaPocitac
                    lNastavenia.ZalohyZapnute = lZalohyZapnute
                    lNastavenia.ZalohyNeskladovaOid = lZalohyNeskladovaOid
                Next
                ' One commit saves all computer records together, and lUspech turns True only
                ' after that commit returns.
                lUnitOfWork.CommitChanges()
                lUspech = True
            End Using
            Return lUspech
        End Function
    End Class
#End Region

End Class
