Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

' s17g002pb: the window's choices and the movement sums its reports read (TlacakKarta.2/.3, SelneRix TlacakKarta*).
Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakKarta

    ''' <summary>The period picked in the period lookup (SpolFun.NastavObdobia: its value is the period number); 0 when none.</summary>
    Private Function DajZvoleneObdobie() As Integer
        Dim hodnota = BLookUpEditObdobie.EditValue
        If hodnota Is Nothing OrElse IsDBNull(hodnota) Then Return 0
        Return CInt(hodnota)
    End Function

    ''' <summary>The year typed for the excise statement; the year worked in when none is typed.</summary>
    Private Function DajZvolenyRok() As Integer
        If BCalcEditRok.Value <> 0 Then Return CInt(BCalcEditRok.Value)
        Return CInt(oAplikaciaWin.ROT.AppRok.Rok)
    End Function

    ''' <summary>The statement kind picked in the excise combo (bound to eTypPreVykazSD).</summary>
    Private Function DajZvolenyTypPreVykazSD() As eTypPreVykazSD
        Dim hodnota = BImageComboBoxEditTypPreVykazSpotrebnejDane.EditValue
        If hodnota Is Nothing OrElse IsDBNull(hodnota) Then Return eTypPreVykazSD.Nezaradene
        Return CType(hodnota, eTypPreVykazSD)
    End Function

    ''' <summary>Adds a condition to the criteria built so far (And); the first condition stands alone.</summary>
    Private Shared Function DoplnCriteria(criteria As CriteriaOperator, doplnok As CriteriaOperator) As CriteriaOperator
        If ReferenceEquals(criteria, Nothing) Then Return doplnok
        If ReferenceEquals(doplnok, Nothing) Then Return criteria
        Return CriteriaOperator.And(criteria, doplnok)
    End Function

    ''' <summary>
    ''' The card's movement of one kind (VE, VI, PE, PI) in the period, from the card's monthly counters
    ''' (VE01..VE12, as tTlacakKartaPohybyObdobie reads them); 0 outside 1..12.
    ''' </summary>
    Private Function DajPohybZaObdobie(typPohybu As String, karta As tKarta, obdobie As Integer) As Decimal
        If karta Is Nothing OrElse obdobie < 1 OrElse obdobie > 12 Then Return 0
        Return CDec(karta.GetMemberValue(typPohybu & obdobie.ToString("00")))
    End Function

    ''' <summary>
    ''' The card's movement in the period on documents of the chosen types (codes such as 200-00): received plus issued
    ''' quantity of its item lines; no type chosen gives 0. The period is the month of the document date in a calendar
    ''' year, else the document's period (as the report's other movement sums).
    ''' </summary>
    Private Function DajPohybZaObdobie(typyDokladov As String(), karta As tKarta, obdobie As Integer) As Decimal
        If karta Is Nothing OrElse typyDokladov Is Nothing OrElse typyDokladov.Length = 0 Then Return 0
        Dim polozky = From p As tPolFS In New XPQuery(Of tPolFS)(Uow)
                      Where p.SkladKarta Is karta AndAlso typyDokladov.Contains(p.DokladFS.Typ.Kod)
        If CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.JeKalendarny Then
            polozky = From p In polozky Where p.DokladFS.Datum.Month = obdobie
        Else
            polozky = From p In polozky Where p.DokladFS.ObdobieMesiac = obdobie
        End If
        Return polozky.ToList.Sum(Function(p) p.Prijem_mj + p.Vydaj_mj)
    End Function

    ''' <summary>The card's external issue (VE) in the period.</summary>
    Private Function DajVEZaObdobie(karta As tKarta, obdobie As Integer) As Decimal
        Return DajPohybZaObdobie("VE", karta, obdobie)
    End Function

    ''' <summary>
    ''' The card's item lines in the period (month of the document date in a calendar year, else the document's period);
    ''' doEu keeps only documents that name an EU member state (Intrastat), i.e. issues into the EU.
    ''' </summary>
    Private Function DajPolozkyFs(karta As tKarta, obdobie As Integer, doEu As Boolean) As List(Of tPolFS)
        Dim polozky = From p As tPolFS In New XPQuery(Of tPolFS)(Uow) Where p.SkladKarta Is karta
        If CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.JeKalendarny Then
            polozky = From p In polozky Where p.DokladFS.Datum.Month = obdobie
        Else
            polozky = From p In polozky Where p.DokladFS.ObdobieMesiac = obdobie
        End If
        If doEu Then polozky = From p In polozky Where p.DokladFS.IntrastatClenskyStatEU IsNot Nothing
        Return polozky.ToList
    End Function

    ''' <summary>
    ''' Cards narrowed to the grid-rows choice (DajZvolenyVyberZGridu): the current/selected rows, the rows marked X, the
    ''' rows the user marked (V); any other choice keeps all.
    ''' </summary>
    Private Function DajKartyFiltrovanePodlaVlastnehoVyberuZGridu(karty As IQueryable(Of tKarta)) As IQueryable(Of tKarta)
        Select Case DajZvolenyVyberZGridu()
            Case eAkeZaznamyGridu.AktualnyZaznam, eAkeZaznamyGridu.OznaceneZaznamy
                Dim oidy As List(Of Guid) = uPanelGrid.GetSelectedOrFocusedRows.Select(Function(r) CType(uPanelGrid.GridView.GetRow(r), tKarta)).Where(Function(k) k IsNot Nothing).Select(Function(k) k.Oid).ToList
                Return karty.Where(Function(k) oidy.Contains(k.Oid))
            Case eAkeZaznamyGridu.SpolocnaZnackaX
                Return karty.Where(Function(k) k.OznacX = "X")
            Case eAkeZaznamyGridu.VlastnaZnackaX
                Dim uzivatel As String = Uow.AplikaciaDataEcoSun.AktualnyUzivatel.Id
                Return karty.Where(Function(k) k.OznacVx IsNot Nothing AndAlso k.OznacVx.Contains(uzivatel))
        End Select
        Return karty
    End Function

    ''' <summary>Offers the grid-rows choice and makes the report take its cards from it.</summary>
    Private Sub ZapniViditelnostMoznostiVyberuZGriduVlastne()
        Call {BLayoutControlItemVyberZGridu}.SetVisibility(True, True)
        BRadioGroupVyberZGridu.Bind("VyberZGridu", lObjektRadioVybery)
        jeVyberZGriduVlastny = True
    End Sub

    ''' <summary>With the date range on, both dates are given and the start is not after the end.</summary>
    Private Function Validuj() As Boolean
        If DajJeZapnutePouzitDatumOdDo() Then
            If BDateEditDatumOd.EditValue Is Nothing OrElse BDateEditDatumDo.EditValue Is Nothing Then
                Info.Vystraha("Zadajte dátum od aj dátum do.")
                Return False
            End If
            If DajZvolenyDatumOd() > DajZvolenyDatumDo() Then
                Info.Vystraha("Dátum od je väčší ako dátum do.")
                Return False
            End If
        End If
        Return True
    End Function

End Class
End Namespace
