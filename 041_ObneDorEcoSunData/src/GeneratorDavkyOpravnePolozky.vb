' Creates accounting journal documents for correction items (tOpravnaPolozkaSaldo) within the
' shared batch generator. VyberDokladovPreGenerovanie picks unposted items with a nonzero
' accounting amount, limited either to a period or to a date range. SpracujDoklad takes the Oid of
' one such item, builds its postings, creates a journal document from them, and then links and
' marks the item as posted. The item's Zauctovane flag is what keeps it out of later selections.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

Public Class GeneratorDavkyOpravnePolozky
    Inherits GeneratorDavky

    ''' <summary>
    ''' Holds the items chosen by the last VyberDokladovPreGenerovanie call, still as whole objects
    ''' before they are projected to Oids.
    ''' </summary>
    Protected QVsetkyDoklady As IQueryable(Of tOpravnaPolozkaSaldo)
    ''' <summary>
    ''' The correction item currently being processed, reassigned on every SpracujDoklad call.
    ''' </summary>
    Protected bv As tOpravnaPolozkaSaldo
    Public Overrides Property Agenda As eDennikAgenda = eDennikAgenda.UctovnaDavka
    Public Overrides Property Modul As eDennikModul = eDennikModul.OP

    Protected ReadOnly Property gdo As GenerovanieDavkyPu
        Get
            Return gdi
        End Get
    End Property

    Sub New(gd As GenerovanieDavkyPu)
        MyBase.New(gd)
        ' The items processed in SpracujDoklad are added to this collection after their journal
        ' link is set.
        ZdrojoveDoklady = New XPCollectionSun(uow, GetType(tOpravnaPolozkaSaldo), False)
        ' Names the property on tOpravnaPolozkaSaldo that SpracujDoklad fills with the new journal
        ' document's Oid.
        DennikDokladMember = "DennikDokladOid"
    End Sub

    Private Sub GenerujDoklad(druh As tDruhUctDokladu)
        Dim dd = VytvorDennikDoklad()
        dd.CisloDokladu = CisloDokladu
        dd.DruhDokladu = druh
        GenerujPolozky(dd, Me.kontaciaSklHromadna, dd.Oid, "")
    End Sub

    Public Overrides Property PriebehText As String = "Generovanie dávky opravných položiek"

    Protected Overrides Sub SpracujDoklad(Oid As Guid)
        bv = uow.GetObjectByKey(Of tOpravnaPolozkaSaldo)(Oid)

        ' Postings have to be created before GenerujPolozky reads bv.Kontacie below.
        bv.VytvorKontaciu(Me)

        Dim dd = VytvorDennikDoklad()
        dd.DruhDokladu = bv.DruhDokladu
        dd.CisloDokladu = bv.CisloDokladu

        ' The saldo's document number is passed as the last argument, as text.
        GenerujPolozky(dd, bv.Kontacie, bv.Oid, bv.Saldo.CisloDokladu.ToString())

        bv.DennikDokladOid = dd.Oid
        ' Setting Zauctovane excludes the item from the next selection, which only takes items
        ' where Zauctovane is False.
        bv.Zauctovane = True
        bv.AplikacnaLogikaVypnuta = True
        ZdrojoveDoklady.Add(bv)
    End Sub

    Protected Overrides Function VyberDokladovPreGenerovanie() As IQueryable(Of Guid)
        Dim dd = New XPQuery(Of tOpravnaPolozkaSaldo)(uow)
        ' ToList loads all unposted items with a nonzero amount into memory, and the period
        ' filters below run on that list rather than in the database.
        Dim dd2 = dd.Where(Function(oprPol) oprPol.CiastkaOpUctovna <> 0 AndAlso oprPol.Zauctovane = False).ToList

        If gdo.RozsahGenerovania = eRozsahGener.ZaObdobie Then
            If oAplikaciaData.ROT.AppRok.JeKalendarny Then

                ' For a calendar fiscal year only the month is compared with Obdobie, and the year
                ' is the current system year. For example, Obdobie 3 selects March of the year the
                ' batch is run in.
                QVsetkyDoklady = dd2.Where(Function(pd) pd.Datum.Month = CInt(gdo.Obdobie) And pd.Datum.Year = Date.Now.Year).AsQueryable

            Else
                Dim zaciatokObdobieDatum As Date = oAplikaciaData.ROT.AppRok.ZaciatokObdobia(gdo.Obdobie)
                ' One day is added and compared with "<", so with a period ending 31.03 anything
                ' before 01.04 is taken, including items dated later in the day on 31.03.
                Dim koniecObdobieDatum As Date = oAplikaciaData.ROT.AppRok.KoniecObdobia(gdo.Obdobie).AddDays(1)
                QVsetkyDoklady = dd2.Where(Function(pd) pd.Datum >= zaciatokObdobieDatum AndAlso pd.Datum < koniecObdobieDatum).AsQueryable
            End If
        Else
            ' Both bounds compare dates only, so the range includes every item dated on DatumOd
            ' and on DatumDo.
            QVsetkyDoklady = dd2.Where(Function(pd) pd.Datum.Date >= gdo.DatumOd.Date And pd.Datum.Date <= gdo.DatumDo.Date).AsQueryable
        End If

        Return (From doklady In QVsetkyDoklady Select doklady.Oid)

    End Function

    ''' <summary>
    ''' Copies each posting one-to-one into a KontaciaSum, with no grouping or totalling, so the
    ''' result has as many entries as kontacie.
    ''' </summary>
    Protected Overrides Function DajKontacieSumovane(kontacie As XPCollectionSun(Of tKontacia)) As List(Of KontaciaSum)
        Dim result As List(Of KontaciaSum) = Nothing

        result = (From k In kontacie Select New KontaciaSum With {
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
                  .DalCM = k.DalCM}).ToList
        Return result
    End Function

End Class
