Option Compare Text
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneCsv_Pelmevex
  ' s15 g002r: gaps in no part, written from ImportCSV (.3.vb): Resumabler wraps a no-argument
  ' "close the previous document" step that ImportCSV invokes before each new header and once after
  ' the loop; the header builders below follow VytvorHlavicku/VytvorHlavickuPE beside them.

  ''' <summary>Runs the wrapped closing step each time Invoke is called.</summary>
  Private Class Resumabler
    Private ReadOnly _krok As Action
    Public Sub New(krok As Action)
      _krok = krok
    End Sub
    Public Sub Invoke()
      _krok()
    End Sub
  End Class

  ''' <summary>The unit of work of the running import (ImportCSV's vUoW); the closing steps save it.</summary>
  Private _uowImportu As UnitOfWorkEcoSun

  Private Function NovyUowImportu() As UnitOfWorkEcoSun
    _uowImportu = New UnitOfWorkEcoSun(AplikaciaData)
    Return _uowImportu
  End Function

  ''' <summary>Recounts the documents built since the last save and saves them.</summary>
  Private Sub UlozRozpracovaneDoklady()
    If _uowImportu Is Nothing Then Return
    For Each doklad As tDoklad In _uowImportu.GetObjectsToSave().OfType(Of tDoklad)().ToList()
      doklad.Prepocet()
    Next
    _uowImportu.CommitChanges()
  End Sub

  Private Sub VytvorHlavickuFAPODKLAD()
    UlozRozpracovaneDoklady()
  End Sub
  Private Sub VytvorHlavickuCENPO()
    UlozRozpracovaneDoklady()
  End Sub
  Private Sub VytvorHlavickuPrevodky()
    UlozRozpracovaneDoklady()
  End Sub
  Private Sub VytvorHlavickuEtikety()
    UlozRozpracovaneDoklady()
  End Sub
  Private Sub VytvorHlavickuVI()
    UlozRozpracovaneDoklady()
  End Sub
  Private Sub VytvorHlavickuPI()
    UlozRozpracovaneDoklady()
  End Sub

  ''' <summary>Finds or builds the partner by ICO, then by name (case-insensitive), else a new one.</summary>
  Private Function DajOrganizaciu(Uow As UnitOfWorkEcoSun, pICO As String, pNazov As String) As tOrganizacia
    Dim org As tOrganizacia = Nothing
    If pICO <> "" Then org = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("ICO = ?", pICO))
    If org Is Nothing Then org = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("lower(Nazov) = ?", pNazov.ToLower))
    If org Is Nothing Then
      org = New tOrganizacia(Uow)
      org.Nazov = pNazov
      org.SkratenyNazov = pNazov
      org.ICO = pICO
      org.Poznamka = ObalPoznamkuDoRtfVeci("Import Pelmevex")
    End If
    Return org
  End Function

  ''' <summary>The type chosen in the lookup, else the one with code pKod.</summary>
  Private Function DajTyp(Uow As UnitOfWorkEcoSun, pEditor As Fw.Win.bLookUpEdit, pKod As String) As tDokladTyp
    Dim typ As tDokladTyp = TryCast(pEditor.EditValue, tDokladTyp)
    If typ IsNot Nothing Then typ = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Oid = ?", typ.Oid))
    Return If(typ, Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod = ?", pKod)))
  End Function

  ''' <summary>
  ''' Cash-sale ("Pok") layout: 0 number, 1 ICO, 2 partner, 3 date, 11 order number, 13 due date.
  ''' An existing issue document with that number is reused.
  ''' </summary>
  Private Function VytvorHlavickuPok(Uow As UnitOfWorkEcoSun, pSuborMeno As String, pRiadok As String) As tDokladVE
    Dim pole As String() = pRiadok.Split(";")
    Dim doklad As tDokladVE = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse("Cislo = ?", Convert.ToInt64(pole(0))))
    If doklad IsNot Nothing Then
      opakovane = "stary"
      Return doklad
    End If
    opakovane = "novy"
    doklad = New tDokladVE(Uow)
    doklad.Oid = Guid.NewGuid()
    doklad.Typ = DajTyp(Uow, BLookUpEditTypDokladuPokladna, "200-00")
    doklad.DL = True
    doklad.Datum = Convert.ToDateTime(pole(3))
    doklad.DatumDanPln = doklad.Datum
    doklad.DatumV = doklad.Datum
    doklad.DatumSplatnosti = If(pole.Length > 13 AndAlso pole(13) <> "", Convert.ToDateTime(pole(13)), doklad.Datum)
    doklad.Popis = pSuborMeno
    doklad.CisloExternejOBJ = pole(11)
    doklad.Organizacia = DajOrganizaciu(Uow, pole(1), pole(2))
    If doklad.Organizacia.FakturacnaAdresa IsNot Nothing Then doklad.FakturacnaAdresa = doklad.Organizacia.FakturacnaAdresa
    doklad.ICDPH = doklad.Organizacia.ICDPH
    Return doklad
  End Function

  ''' <summary>Price-quote layout (index_cenPon_*): an existing quote with that number is reused.</summary>
  Private Function VytvorHlavickuCenpo(Uow As UnitOfWorkEcoSun, pSuborMeno As String, pRiadok As String) As tDokladCP
    Dim pole As String() = pRiadok.Split(";")
    Dim doklad As tDokladCP = Uow.FindObject(Of tDokladCP)(CriteriaOperator.Parse("Cislo = ?", Convert.ToInt64(pole(index_cenPon_cisloCP))))
    If doklad IsNot Nothing Then
      opakovane = "stary"
      Return doklad
    End If
    opakovane = "novy"
    doklad = New tDokladCP(Uow)
    doklad.Oid = Guid.NewGuid()
    doklad.Typ = DajTyp(Uow, BLookUpEditTypDokladu, "400-00")
    doklad.Datum = Convert.ToDateTime(pole(index_cenPon_datum))
    doklad.Popis = pSuborMeno
    doklad.CisloExternejOBJ = pole(index_cenPon_cisloObj)
    doklad.Organizacia = DajOrganizaciu(Uow, pole(index_cenPon_ICO), pole(index_cenPon_nazovOrg))
    Return doklad
  End Function

  ''' <summary>
  ''' Transfer-receipt layout (index_PIPEv2_*, as VytvorHlavickuPE): an existing receipt with that
  ''' number is reused; the warehouse is the one chosen in the form.
  ''' </summary>
  Private Function VytvorHlavickuPI(Uow As UnitOfWorkEcoSun, pSuborMeno As String, pRiadok As String) As tDokladPI
    Dim pole As String() = pRiadok.Split(";")
    Dim doklad As tDokladPI = Uow.FindObject(Of tDokladPI)(CriteriaOperator.Parse("Cislo = ?", Convert.ToInt64(pole(index_PIPEv2_cisloDL))))
    If doklad IsNot Nothing Then
      opakovane = "stary"
      Return doklad
    End If
    opakovane = "novy"
    doklad = New tDokladPI(Uow)
    doklad.Oid = Guid.NewGuid()
    doklad.Typ = DajTyp(Uow, BLookUpEditTypDokladuEU, "153-00")
    doklad.Sklad = ParamSklad(Uow)
    doklad.Datum = pole(index_PIPEv2_datum).ToDate("", True)
    doklad.Popis = pSuborMeno
    doklad.CisloExternejOBJ = pole(index_PIPEv2_cisloObj)
    doklad.Organizacia = DajOrganizaciu(Uow, pole(index_PIPEv2_ico), pole(index_PIPEv2_nazovOrg))
    Return doklad
  End Function

End Class
End Namespace
