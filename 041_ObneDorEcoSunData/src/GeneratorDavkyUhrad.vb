' Base for batch generators that post payments held as tSaldoPol lines.
' VyberDokladovPreGenerovanie narrows QVsetkyDoklady by the batch's period or date range and
' returns the keys. QVsetkyDoklady must therefore already hold a query. SpracujDoklad loads one
' payment by key and SpracujUhradu builds its accounting lines and writes a journal document. It
' then links the payment to that document and collects it in ZdrojoveDoklady.
Imports ObneDor.Fw.Data

Public MustInherit Class GeneratorDavkyUhrad
    Inherits GeneratorDavky

    Public Overrides Property Agenda As eDennikAgenda = eDennikAgenda.OASIS
    Protected ReadOnly Property gdo As GenerovanieDavkyOasis
        Get
            Return CType(gdi, GenerovanieDavkyOasis)
        End Get
    End Property
    Protected SaldoPol As tSaldoPol
    Protected QVsetkyDoklady As IQueryable(Of tSaldoPol)

    Public Sub New(ByVal gd As GenerovanieDavkyOasis)
        MyBase.New(gd)
        ' Posted payments are collected here. DennikDokladMember names their field that links to
        ' the created journal document, which SpracujUhradu fills.
        ZdrojoveDoklady = New XPCollectionSun(uow, GetType(tSaldoPol), False)
        DennikDokladMember = "DennikDokladOid"
    End Sub

    Protected Overrides Sub Inicializacia()
        MyBase.Inicializacia()
    End Sub

    Protected Overrides Sub SpracujDoklad(ByVal Oid As Guid)
        SaldoPol = uow.GetObjectByKey(Of tSaldoPol)(Oid)
        SpracujUhradu()
    End Sub

    Protected Sub SpracujUhradu()
        ' A missing link in the chain yields Nothing, which If treats as False, so the payment is
        ' still posted. Only an explicit NeuctovatUhradyFA on the document type skips it.
        If SaldoPol?.Saldo?.Doklad?.Typ?.NeuctovatUhradyFA Then
            Exit Sub
        End If
        SaldoPol.VytvorKontaciu(Me)
        If Not PrazdnaAleboNulovaKontacia(SaldoPol.Kontacie) Then
            Dim dend As tDennikDoklad = VytvorDennikDoklad()
            If dend.Oid = Nothing Then dend.Oid = System.Guid.NewGuid
            GenerujPolozky(dend, SaldoPol.Kontacie, SaldoPol.Oid, "")
            SaldoPol.DennikDokladOid = dend.Oid
            SaldoPol.ZauctUhr = True
            SaldoPol.AplikacnaLogikaVypnuta = True
            ZdrojoveDoklady.Add(SaldoPol)
        End If
    End Sub

    Protected Overrides Function DajPoznamku(ByVal zaznam As KontaciaSum) As String
        If SaldoPol.Saldo.Organizacia Is Nothing Then
            DajPoznamku = If(zaznam.TypKontacie = eTypKontacie.Polozka, $"{zaznam.Poznamka}", zaznam.Poznamka)
        Else
            ' Only item-type lines get the organization name, e.g. note Úhrada with organization
            ' ABC gives Úhrada (ABC). The result is cut to PoznamkaDlzka characters.
            DajPoznamku = If(zaznam.TypKontacie = eTypKontacie.Polozka, $"{zaznam.Poznamka} ({SaldoPol.Saldo.Organizacia.Nazov})", zaznam.Poznamka)
        End If
        Return Left(DajPoznamku, PoznamkaDlzka)
    End Function

    Protected Overrides Function VyberDokladovPreGenerovanie() As IQueryable(Of Guid)
        Select Case gdo.RozsahGenerovania
            Case eRozsahGener.ZaObdobie
                If oAplikaciaData.ROT.AppRok.JeKalendarny Then
                    QVsetkyDoklady = From uhrada In QVsetkyDoklady Where
                    uhrada.Datum.Month = CType(gdo.Obdobie, Integer) And
                    uhrada.Datum.Year = CType(oAplikaciaData.ROT.AppRok.Rok, Integer)
                Else
                    Dim ngd As DateTime = oAplikaciaData.ROT.AppRok.ZaciatokObdobia(gdo.Obdobie)
                    ' The upper bound is the day after the period end and is exclusive, so a
                    ' payment at 23:59 on the last day still counts.
                    Dim nge As DateTime = oAplikaciaData.ROT.AppRok.KoniecObdobia(gdo.Obdobie).AddDays(1)
                    QVsetkyDoklady = From uhrada In QVsetkyDoklady Where
                    uhrada.Datum >= ngd And
                    uhrada.Datum < nge
                End If
            Case eRozsahGener.RozsahDatumov
                ' Time of day is ignored and both ends are inclusive. Other range values add no
                ' date filter.
                QVsetkyDoklady = From uhrada In QVsetkyDoklady Where
                uhrada.Datum.Date >= gdo.DatumOd.Date And uhrada.Datum.Date <= gdo.DatumDo.Date
        End Select
        ' Unless turned off in global settings, the sales records of all selected payments are
        ' loaded at once together with their Polozky collection.
        If Not uow.AplikaciaDataEcoSun.Nastavenia.GlobalPu.VypnutaOptimalizaciaGenDavok Then
            Dim zoznamSal As List(Of tSaldo) = (From doklady In QVsetkyDoklady Select doklady.Saldo).ToList
            gdi.RaisePriebeh($"Načítanie pomocných údajov k {zoznamSal.Count} dokladom", "", "1", -99, False, False)
            uow.PreFetch(Of tSaldo)(zoznamSal, "Polozky")
        End If
        Return From doklady In QVsetkyDoklady Select doklady.Oid
    End Function

    Private Sub GenerujDoklad(druh As tDruhUctDokladu)
        Dim dend As tDennikDoklad = VytvorDennikDoklad()
        dend.CisloDokladu = CisloDokladu
        dend.DruhDokladu = druh
        GenerujPolozky(dend, kontaciaSklHromadna, dend.Oid, "")
    End Sub

End Class
