' Builds a journal batch from asset movements. It selects movements that are not yet posted, have
' a nonzero amount and fall in the chosen period. It returns their keys, and SpracujDoklad loads
' each movement by its key from the same unit of work uow. For each movement it builds the
' postings, writes them into a new journal document, links the movement to that document and
' collects the movement in ZdrojoveDoklady.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class GeneratorDavkyPohybyMajetok
    Inherits GeneratorDavky
    Protected QVsetkyDoklady As IQueryable(Of tPohybMajetok)

    Public Overrides Property Agenda As eDennikAgenda
    Public Overrides Property Modul As eDennikModul

    ''' <summary>
    ''' CType throws an InvalidCastException if gdi does not hold a GenerovanieDavkyPu.
    ''' </summary>
    Protected ReadOnly Property gdo As GenerovanieDavkyPu
        Get
            Return CType(gdi, GenerovanieDavkyPu)
        End Get
    End Property

    Public Sub New(gd As GenerovanieDavkyPu)
        MyBase.New(gd)
        Agenda = eDennikAgenda.Majetok
        Modul = eDennikModul.PohybyMajetok
        PriebehText = "Generovanie dávky pohybov majetku"
        ZdrojoveDoklady = New XPCollectionSun(uow, GetType(tPohybMajetok), False)
        DennikDokladMember = "DennikDokladOid"
    End Sub

    ''' <summary>
    ''' The document takes the batch number CisloDokladu and its items come from
    ''' KontaciaSklHromadna, keyed by the document's own Oid.
    ''' </summary>
    Private Sub GenerujDoklad(druh As tDruhUctDokladu)
        Dim dDoklad As tDennikDoklad
        dDoklad = VytvorDennikDoklad()
        dDoklad.CisloDokladu = CisloDokladu
        dDoklad.DruhDokladu = druh
        GenerujPolozky(dDoklad, KontaciaSklHromadna, dDoklad.Oid, "")
    End Sub


    Public Overrides Property PriebehText As String
    Protected bv As tPohybMajetok

    Protected Overrides Sub SpracujDoklad(Oid As System.Guid)
        bv = uow.GetObjectByKey(Of tPohybMajetok)(Oid)
        bv.VytvorKontaciu(Me)
        Dim dDoklad = VytvorDennikDoklad()
        GenerujPolozky(dDoklad, bv.Kontacie, bv.Oid, "")
        ' Setting Zauct to True keeps this movement out of later selections, which filter on Zauct
        ' = False.
        bv.DennikDokladOid = dDoklad.Oid
        bv.Zauct = True
        bv.AplikacnaLogikaVypnuta = True
        ZdrojoveDoklady.Add(bv)
    End Sub

    Protected Overrides Function VyberDokladovPreGenerovanie() As IQueryable(Of Guid)
        Dim qBanka As New XPQuery(Of tPohybMajetok)(uow)
        QVsetkyDoklady = From bank In qBanka Where bank.Zauct = False And bank.Ciastka <> 0
        ' In both branches, movements whose kind code is "05" are excluded.
        If oAplikaciaData.ROT.AppRok.JeKalendarny Then
            QVsetkyDoklady = From pd In QVsetkyDoklady Where pd.Datum.Month = CInt(gdo.Obdobie) And pd.Datum.Year = CInt(oAplikaciaData.ROT.AppRok.Rok) And pd.DruhPohybu.Kod <> "05"
        Else
            Dim nvw As Date = oAplikaciaData.ROT.AppRok.ZaciatokObdobia(CInt(gdo.Obdobie))
            ' The end is one day past the period, and the test is < nvx, so movements at any time
            ' on the last day are kept. For example, if the period ends 31 March, nvx is 1 April.
            Dim nvx As Date = oAplikaciaData.ROT.AppRok.KoniecObdobia(CInt(gdo.Obdobie)).AddDays(1)
            QVsetkyDoklady = From pd In QVsetkyDoklady Where pd.Datum >= nvw AndAlso pd.Datum < nvx AndAlso pd.DruhPohybu.Kod <> "05"
        End If
        Return From doklady In QVsetkyDoklady Select doklady.Oid
    End Function

    Protected Overrides Function DajKontacieSumovane(kontacie As XPCollectionSun(Of tKontacia)) As List(Of KontaciaSum)
        Dim kontacieSum As List(Of KontaciaSum) = Nothing
        ' Each posting becomes one KontaciaSum without grouping, so the list has as many entries
        ' as the input.
        kontacieSum = (From k In kontacie Select New KontaciaSum With {.TypKontacie = k.TypKontacie, .Ucet = k.Ucet, .HS = k.HS, .Datum = k.Datum, .Zakazka = k.Zakazka, .Poznamka = k.Poznamka, .Mena = k.Mena, .Organizacia = k.Organizacia, .VS = k.VS, .Sklad = k.Sklad, .MaDat = k.MaDat, .Dal = k.Dal, .MaDatCM = k.MaDatCM, .DalCM = k.DalCM}).ToList()
        Return kontacieSum
    End Function

End Class
