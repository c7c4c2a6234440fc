' Builds the rows of a summary report from VAT records whose reporting date falls within the
' report's period. NaplnRiadky sorts each record into goods, services or triangular trade by its
' supply code. It then sums the reported bases per ID number, organization, document and class,
' writing one report row per group. GetCriteriaSuhrnnyVykazRiadok rebuilds a filter for the
' records behind a given row.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports System.Web.Services
Imports System.Windows.Forms
Imports System.Text.RegularExpressions
Imports System.Linq.Expressions
Imports ObneDor.Fw.Win
Imports System.Linq

Public Class SuhrnnyVykaz_2014_10
  Inherits SuhrnnyVykazBase

  Public Sub New(ByVal lAplikaciaData As AplikaciaData, lVykaz As tSuhrnnyVykaz)
    MyBase.New(lAplikaciaData, lVykaz)
  End Sub

  Protected Overrides Sub NaplnRiadky(pocet As Integer)

    Dim dw = From dph In New XPQuery(Of tDph)(uow)
    Where (Vykaz.Organizacia Is Nothing Or dph.Organizacia Is Vykaz.Organizacia) And dph.DatumVykaz.Date >= Vykaz.DatumOd.Date And dph.DatumVykaz.Date <= Vykaz.DatumDo.Date And dph.KodSV <> 0
    Select dph.Organizacia, dph.CisloDokladu, dph.DphPlnenie.Kod, dph.DatumVykaz, dph.ZakladVykaz, dph.Oid, dph.KodSV, dph.ICDPH, kodSV1 = If(dph.DphPlnenie.Kod = "TO01", eSuhrnnyVykazKod.TrojstrannýObchod,
      If(dph.DphPlnenie.Kod = "VEU01" Or dph.DphPlnenie.Kod = "VEU07", eSuhrnnyVykazKod.Služby, eSuhrnnyVykazKod.Tovary))


    ' Grouping runs in memory after ToList, so each distinct combination yields one row carrying
    ' the sum of its ZakladVykaz.
    Dim dz = From dph In dw.ToList Group dph By dph.ICDPH, dph.Organizacia, dph.CisloDokladu, dph.kodSV1 Into dphg = Group Select
             New With {Organizacia, CisloDokladu, ICDPH, .Kod = kodSV1, .Celkom = dphg.Sum(Function(dph) dph.ZakladVykaz)}
    Dim zz = dz.ToList


    Dim pom As Integer = 0

    For Each zaznam In zz
      Dim rdph = CType(Vykaz.Riadky.DajRecyklovanyAleboNovy(Nothing), tSuhrnnyVykazRiadok)
      rdph.Organizacia = zaznam.Organizacia
      If Not String.IsNullOrEmpty(zaznam.ICDPH) Then
        Dim idcislo = zaznam.ICDPH.Trim
        ' A trimmed " AB123 " gives KodStatu "AB" and IdCislo "123"; values shorter than three
        ' characters leave both unset.
        If idcislo.Length >= 3 Then
          rdph.IdCislo = idcislo.Substring(2)
          rdph.KodStatu = Left(idcislo, 2)
        End If
      End If

      rdph.CisloDokladu = zaznam.CisloDokladu
      rdph.ICDPHDokladu = zaznam.ICDPH
      rdph.Hodnota = zaznam.Celkom
      rdph.Kod = zaznam.Kod

      Vykaz.Riadky.Add(rdph)
      pom += 1
      ZobrazPriebeh(pocet, pom)
    Next
  End Sub

  Private Sub AktualizujDphKodSV()
    Dim c1 = CriteriaOperator.Parse("DphPlnenie.Kod=? or DphPlnenie.Kod=?", "VEU02", "VEU03")
    Dim c2 = CriteriaOperator.Parse("DphPlnenie.Kod=?", "TO01")
    Dim c3 = CriteriaOperator.Parse("DphPlnenie.Kod=? or DphPlnenie.Kod=? ", "VEU01", "VEU07")
    ' Selects records with any of the five supply codes.
    Dim cx = New XPCollection(Of tDph)(uow, CriteriaOperator.Or(c1, c2, c3))

    For Each dph In cx
      dph.NastavKodSV()
      dph.SetModified()
    Next

    uow.CommitChanges()
  End Sub

  Public Overrides Function GetCriteriaSuhrnnyVykazRiadok(riadok As tSuhrnnyVykazRiadok) As CriteriaOperator
    ' The upper bound is the day after DatumDo and exclusive, so records at any time on DatumDo
    ' still match.
    Dim date1 = CriteriaOperator.Parse(String.Format("{0} >= ? And {0} < ?", NameOf(tDphBase.DatumVykaz)), Vykaz.DatumOd.Date, Vykaz.DatumDo.Date.AddDays(1))
    ' Matches on the organization's ICDPH by joining the country code and ID number again.
    Dim date2 = CriteriaOperator.Parse("Organizacia.ICDPH = ?", riadok.KodStatu & riadok.IdCislo)
    Dim date3 = CriteriaOperator.Parse("KodSV = ?", riadok.Kod)

    Return CriteriaOperator.And(date1, date3, date2)
  End Function
End Class
