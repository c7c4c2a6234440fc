' Turns unposted bank documents into journal documents in a batch. VyberDokladovPreGenerovanie
' builds the query of candidate document keys from the batch settings, and SpracujDoklad turns one
' key into postings and a journal document, then marks the source document and adds it to
' ZdrojoveDoklady. DajKontacieSumovane maps postings into KontaciaSum items.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.GenerovanieDavkyPu
Imports ObneDor.Fw.Data

Public Class GeneratorDavkyBanka
  Inherits GeneratorDavky

  Protected QVsetkyDoklady As IQueryable(Of TBankovyDoklad)
  Public Overrides Property Agenda As eDennikAgenda = eDennikAgenda.Banka
  Public Overrides Property Modul As eDennikModul = eDennikModul.Banka
  ''' <summary>
  ''' Gives the batch settings as GenerovanieDavkyPu, so the filters can read the bank, range and
  ''' period.
  ''' </summary>
  Protected ReadOnly Property gdo As GenerovanieDavkyPu
    Get
      Return gdi
    End Get
  End Property

  Public Sub New(ByVal gd As GenerovanieDavkyPu)
    MyBase.New(gd)
    ' The collection uses the same unit of work that SpracujDoklad loads documents from.
    Me.ZdrojoveDoklady = New ObneDor.Fw.Data.XPCollectionSun(uow, GetType(TBankovyDoklad), False)
    DennikDokladMember = "DennikDoklad"
  End Sub

#Region "Uplatnenie DPH Pokladna Banka"

  Protected bv As TBankovyDoklad

  Private Sub GenerujDoklad(ByVal druh As tDruhUctDokladu)
    Dim dd As tDennikDoklad = VytvorDennikDoklad()
    dd.CisloDokladu = Me.CisloDokladu
    dd.DruhDokladu = druh
    GenerujPolozky(dd, Me.kontaciaSklHromadna, dd.Oid, "")
  End Sub

  Public Overrides Property PriebehText As String = "Generovanie dávky bankových výpisov"

  Protected Overrides Sub SpracujDoklad(ByVal Oid As Guid)
    bv = uow.GetObjectByKey(Of TBankovyDoklad)(Oid)
    bv.VytvorKontaciu(Me)
    Dim dd As tDennikDoklad = VytvorDennikDoklad()
    GenerujPolozky(dd, bv.Kontacie, bv.Oid, "")
    bv.DennikDoklad = dd
    ' A document is marked posted only if its amounts are not all zero; with Kredit 0 and Debet 0
    ' it stays unposted and the Zauct filter selects it again next run.
    If Math.Abs(bv.Kredit) + Math.Abs(bv.Debet) <> 0 Then bv.Zauct = True
    bv.AplikacnaLogikaVypnuta = True
    ZdrojoveDoklady.Add(bv)
  End Sub

#End Region

  Protected Overrides Function VyberDokladovPreGenerovanie() As IQueryable(Of Guid)

    ' Keeps only documents whose Zauct is False.
    QVsetkyDoklady = New XPQuery(Of TBankovyDoklad)(uow) _
                     .Where(Function(bank) bank.Zauct = Not True)

    ' An empty Guid means no bank filter, so every bank is included.
    If gdo.VybranaBanka <> Guid.Empty Then
      QVsetkyDoklady = QVsetkyDoklady.Where(Function(bv) bv.Banka.Oid = gdo.VybranaBanka)
    End If

    Select Case gdo.RozsahGenerovania
      Case eRozsahGener.OznacX
        QVsetkyDoklady = QVsetkyDoklady _
                         .Where(Function(pd) pd.OznacX = "X")
      Case eRozsahGener.ZaObdobie
        ' In a calendar year the period number is the month: period 3 selects March of the
        ' application year.
        If oAplikaciaData.ROT.appRok.JeKalendarny Then
          QVsetkyDoklady = QVsetkyDoklady _
                           .Where(Function(pd) pd.Datum.Month = CInt(gdo.Obdobie) _
                                  And pd.Datum.Year = CInt(oAplikaciaData.ROT.appRok.Rok))
        Else
          Dim oza As Date = oAplikaciaData.ROT.appRok.ZaciatokObdobia(CInt(gdo.Obdobie))
          ' One day is added to the period end and compared with <, so documents at any time on
          ' the last day still match.
          Dim ozb As Date = oAplikaciaData.ROT.appRok.KoniecObdobia(CInt(gdo.Obdobie)).AddDays(1)
          QVsetkyDoklady = QVsetkyDoklady _
                           .Where(Function(pd) pd.Datum >= oza _
                                  AndAlso pd.Datum < ozb)
        End If
      Case eRozsahGener.RozsahDatumov
        QVsetkyDoklady = QVsetkyDoklady _
                         .Where(Function(pd) pd.Datum.Date >= gdo.DatumOd.Date _
                                And pd.Datum.Date <= gdo.DatumDo.Date)
    End Select

    Return QVsetkyDoklady _
             .Select(Function(doklady) doklady.Oid)

  End Function

  Protected Overrides Function DajKontacieSumovane(ByVal kontacie As XPCollectionSun(Of tKontacia)) As List(Of KontaciaSum)
    Dim o As List(Of KontaciaSum) = Nothing
    ' Each posting yields one item, in the same order. Fields are copied as they are, and nothing
    ' is grouped here.
    o = kontacie.Select(
      Function(k) New KontaciaSum With {
      .TypKontacie = k.TypKontacie,
      .Ucet = k.Ucet,
      .HS = k.HS,
      .Datum = k.Datum,
      .Zakazka = k.Zakazka,
      .Poznamka = k.Poznamka,
      .Mena = k.Mena,
      .Organizacia = k.Organizacia,
      .VS = k.VS,
      .Sklad = k.Sklad,
      .MaDat = k.MaDat,
      .Dal = k.Dal,
      .MaDatCM = k.MaDatCM,
      .DalCM = k.DalCM}
   ).ToList
    Return o
  End Function


End Class
