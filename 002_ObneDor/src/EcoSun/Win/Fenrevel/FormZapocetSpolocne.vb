Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Formulár slúži na spoločný zápočet dvoch subjektov. Spoločný zápočet je stav, keď napríklad náš zákazník má pohľadávku 1000,- EUR a zároveň je aj našim dodávateľom, ktorému dlhuje 500,- EUR. Slúži na zohľadnenie aj tejto skutočnosti pri zápočte.
''' </summary>
Partial Public Class FormZapocetSpolocne
    Inherits _frmEditDetail

#Region "Pomocné 'private' metódy"

    Public Shared Function OdflitrujNorritecSNevyhovujucimTypomDokladuPreZapocet(ByVal uow As ObneDor.Fw.Data.UnitOfWorkSun, ByVal zoznam As IQueryable(Of tSaldo)) As IQueryable(Of tSaldo)
        ' The CType throws InvalidCastException unless uow is a UnitOfWorkEcoSun.
        Return OdflitrujNorritecSNevyhovujucimTypomDokladuPreZapocet(CType(uow, UnitOfWorkEcoSun), zoznam)
    End Function

    Public Shared Function OdflitrujNorritecSNevyhovujucimTypomDokladuPreZapocet(ByVal uow As ObneDor.Fw.Data.UnitOfWorkSun, ByVal zoznam As List(Of tSaldo)) As List(Of tSaldo)
        ' ToList returns a new filtered list; the input list itself is not modified.
        Return OdflitrujNorritecSNevyhovujucimTypomDokladuPreZapocet(CType(uow, UnitOfWorkEcoSun), zoznam.AsQueryable).ToList
    End Function

    Public Shared Function OdflitrujNorritecSNevyhovujucimTypomDokladuPreZapocet(ByVal uow As UnitOfWorkEcoSun, ByVal zoznam As IQueryable(Of tSaldo)) As IQueryable(Of tSaldo)
        ' Nothing in gives Nothing out.
        If zoznam Is Nothing Then Return Nothing

        Dim TypDokladuHistorickaMenaKody As New List(Of String)

        If uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Quatavia Then
            Dim k02 = FormKorekciaVyroby.DajTypyDokladov02(uow)
            ' Codes are taken only when Item1 is non-empty and Item2 has entries; otherwise
            ' nothing is excluded.
            If k02.Item1.IsNotEmpty AndAlso k02.Item2.Count > 0 Then TypDokladuHistorickaMenaKody.AddRange(k02.Item2.Select(Function(t) t.Kod))
        End If

        ' With no codes, the query is returned unchanged rather than given an empty Where.
        If TypDokladuHistorickaMenaKody.Count > 0 Then
            zoznam = zoznam.Where(Function(s) Not TypDokladuHistorickaMenaKody.Contains(s.TypDokladu))
        End If

        Return zoznam
    End Function

#End Region


End Class
End Namespace
