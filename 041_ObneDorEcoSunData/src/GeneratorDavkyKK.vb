' Posts year-end coefficient VAT differences as accounting batches. The selection step picks VAT
' records whose difference is nonzero and that are not yet posted. SpracujDoklad then has each
' record build its postings, and collects those postings and the record in shared collections. At
' the end, SpracovanieNaKonci calls GenerujDoklad once for each distinct document type among the
' collected postings. GenerujDoklad creates the journal document, posts the items, marks the
' source records as posted, and adds VAT rows for items on 343 accounts.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class GeneratorDavkyKK
Inherits GeneratorDavky
    Protected QVsetkyDoklady As IQueryable(Of tDph)
    Protected bv As tDph
    Protected ZoznamDokladov As XPCollectionSun(Of tDph)

    Public Overrides Property PriebehText As String = "Generovanie dávky koncoročného koeficientu"
    Public Overrides Property Agenda As eDennikAgenda = eDennikAgenda.UctovnaDavka
    Public Overrides Property Modul As eDennikModul = eDennikModul.KK
    Protected Overloads ReadOnly Property gdo() As GenerovanieDavkyPu
        Get
            Return gdi
        End Get
    End Property

    Public Sub New(gd As GenerovanieDavkyPu)
        MyBase.New(gd)
        ZdrojoveDoklady = New XPCollectionSun(uow, GetType(tDph), False)
        DennikDokladMember = "DennikDokladOid"

        ' The default date is 31 December of the application year for a calendar year, or else the
        ' fiscal year's end date. Inicializacia later overwrites it with the start date from the
        ' generation settings.
        If uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            Datum = New Date(uow.AplikaciaData.RokAkoInt(), 12, 31)
        Else
            Datum = uow.AplikaciaData.ROT.AppRok.RokuKoniec.Date
        End If
    End Sub

    Protected Overrides Sub Inicializacia()
        MyBase.Inicializacia()
        Datum = gdo.DatumOd
        ' These collections are filled by SpracujDoklad, so they must exist before the first
        ' record is processed.
        kontaciaHromadna = New XPCollectionSun(Of tKontacia)(uow)
        ZoznamDokladov = New XPCollectionSun(Of tDph)(uow)
    End Sub

    Private Sub GenerujDoklad(druh As tDruhUctDokladu)

        'vytvorenie dennikdokladu
        Dim dendok As tDennikDoklad
        dendok = VytvorDennikDoklad()
        dendok.DruhDokladu = uow.GetObjectByOid(Of tDruhUctDokladu)(CType(gdi, GenerovanieDavkyPu).DruhDokladuOdpisy)
        dendok.CisloDokladu = CType(gdi, GenerovanieDavkyPu).CisloDokladuOdpisy
        'zostavenie polozky
        GenerujPolozky(dendok, kontaciaHromadna, dendok.Oid, "")

        For Each doklad In ZoznamDokladov
            doklad.DennikDokladOid = dendok.Oid
            ' Setting ZauctKK to True makes the filter in VyberDokladovPreGenerovanie skip these
            ' records on a later run.
            doklad.ZauctKK = True
            doklad.AplikacnaLogikaVypnuta = True
            ZdrojoveDoklady.Add(doklad)
        Next

        'vytvorenie polozky dph
        GenerujPolozkyDPH(dendok)
    End Sub

    Private Sub GenerujPolozkyDPH(dendok As tDennikDoklad)
        ' Because of the null-conditional chain, items with no account or account number give
        ' Nothing, and the Where clause drops them.
        Dim zoznamUctov = (From p As tDennik In dendok.Polozky Where p.Ucet?.Ucet?.StartsWith("343") Select p).ToList
        For Each p In zoznamUctov
            Dim dph = New tDph(uow)
            dph.DatumDanPln = p.Datum
            dph.DatumVykaz = p.Datum
            dph.CisloKV = p.VS
            dph.DatumKV = p.Datum

            ' The amount comes from whichever side is filled. For example, MaDat 0 and Dal 12.50
            ' give 12.50.
            dph.DphVykaz = If(p.MaDat = 0, p.Dal, p.MaDat)
            dph.DphPredOdpoctom = dph.DphVykaz
            dph.Dph = dph.DphVykaz

            ' FirstOrDefault leaves the field Nothing when no matching code or zero-rate row
            ' exists.
            dph.DphPlnenie = uow.Query(Of tDphPlnenie).FirstOrDefault(Function(d) d.Kod = "PT03")
            dph.DphSadzba = uow.Query(Of tDphSadzba).FirstOrDefault(Function(d) d.Percento = 0)
            dph.DruhDokladu = dendok.DruhDokladu

            p.DPH = dph
            dph.DennikDoklad = dendok
        Next

    End Sub

    Protected Overrides Sub SpracujDoklad(Oid As Guid)
        bv = uow.GetObjectByKey(Of tDph)(Oid)
        bv.VytvorKontaciu(Me)
        kontaciaHromadna.AddRange(bv.Kontacie)
        ZoznamDokladov.Add(bv)

    End Sub

    Protected Overrides Function VyberDokladovPreGenerovanie() As IQueryable(Of Guid)
        ' The list is loaded first, so the ZauctKK test on the next line runs in memory over the
        ' loaded objects.
        Dim page = (From d In New XPQuery(Of tDph)(uow) Where d.RozdielDphVykazKK <> 0).ToList
        QVsetkyDoklady = (From d In page Where d.ZauctKK = False And d.RozdielDphVykazKK <> 0).AsQueryable()
        Return (From doklady In QVsetkyDoklady Select doklady.Oid)
    End Function

    Protected Overrides Sub SpracovanieNaKonci()
        Dim grupovane = From dd In kontaciaHromadna Group dd By dd.DruhDokladu Into g = Group
        For Each skupina In (From g In grupovane Select New With {.druh = g.DruhDokladu})
            GenerujDoklad(skupina.druh)
        Next
        MyBase.SpracovanieNaKonci()
    End Sub

    Protected Overrides Function DajPoznamku(Zaznam As GeneratorDavky.KontaciaSum) As String
        Dim ret As String = "Rozdiel medzi DPH podľa priebež.koeficientu a podľa koncoroč.koeficientu"
        ' Left cuts the fixed note to PoznamkaDlzka characters.
        Return Left(ret, PoznamkaDlzka)
    End Function

    Protected Overrides Function DajKontacieSumovane(kontacie As XPCollectionSun(Of tKontacia)) As List(Of KontaciaSum)
        Return MyBase.DajKontacieSumovane(kontacie)
    End Function

End Class
