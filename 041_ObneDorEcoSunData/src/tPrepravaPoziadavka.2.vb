' Defines a persisted transport request with prices, dates, carrier data, customer items and
' attachments, and notifies by HTML mail when one is saved. OnSaving runs first and records
' whether the record is new. For an existing record it also captures the previous field values and
' a text snapshot of the items in private fields. OnSaved then reads that shared state to send
' either a full listing for a new request, or the current values with previous ones noted where
' they changed. The recipients come from an application setting plus the carrier's mail.
' VygenerujCislo assigns the number, and Zakaznik1 and Zakaznik2 expose the items at row positions
' 1 and 2.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports System.Net

<AplikaciaAttribute(eAplikaciaTyp.EcoSun), VXOznacAttribute(VXOznacAttribute.TypOznacovaniaVX.VX01)>
<NazovTabulkyAttribute("Požiadavka na prepravu", "Požiadavky na prepravu")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
Public Class tPrepravaPoziadavka
    Inherits XpoEcoSun

    ''' <summary>
    ''' This flag and the old* fields are filled by OnSaving and read by OnSaved, so they only hold
    ''' meaningful values between those two calls. The old* fields are only refreshed for records
    ''' that were not new.
    ''' </summary>
    Private jeNovyZaznam As Boolean
    Private oldDatumPoziadavky As Date
    Private oldCenaPredpoklad As Decimal
    Private oldPoznamka As String
    Private oldPoznamkaPrepravca As String
    Private oldSPZ As String
    Private oldDatumRealizacie As Date
    Private oldCenaRealizacie As Decimal
    Private oldFaktura As String
    Private oldStav As ePrepravaPoziadavkaStav
    Private oldMiestoNakladkyNazov As String
    ''' <summary>
    ''' Holds the items as plain text lines separated by vbCrLf, which OnSaved converts to HTML line
    ''' breaks.
    ''' </summary>
    Private oldPolozky As String

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.new(session)
        Dim lValidator As ValidatorBase = ValidatorGlobal.PridajValidator(New tPrepravaPoziadavkaValidator)
        MyBase.InitValidator(lValidator)
    End Sub

    Friend Sub VygenerujCislo()
        ' The current year's string is passed as the prefix to GetMaxFieldValueByPrefix for this
        ' type's Cislo field, along with the two numeric arguments shown.
        Cislo = DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPrepravaPoziadavka), NameOf(Cislo), Now.Year.ToString, oAplikaciaData, 4, 0)
    End Sub

    Private _DatumPoziadavky As Date
    <DXDisplayName(GetType(tPrepravaPoziadavka), "EcoSunDataRes", NameOf(DatumPoziadavky), "Dátum požiadavky")>
    Public Property DatumPoziadavky As Date
        Get
            Return _DatumPoziadavky
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumPoziadavky), _DatumPoziadavky, value)
        End Set
    End Property

    Private _cislo As String
    <DXDisplayName(GetType(tPrepravaPoziadavka), "EcoSunDataRes", NameOf(Cislo), "Číslo"), Size(100)>
    Public Property Cislo As String
        Get
            Return _cislo
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Cislo), _cislo, value)
        End Set
    End Property

    Private _miestoNakladky As tMiestoNakladky
    <DXDisplayName(GetType(tPrepravaPoziadavka), "EcoSunDataRes", NameOf(MiestoNakladky), "Miesto nakládky"), Size(100)>
    Public Property MiestoNakladky As tMiestoNakladky
        Get
            Return _miestoNakladky
        End Get
        Set(value As tMiestoNakladky)
            SetPropertyValue(NameOf(MiestoNakladky), _miestoNakladky, value)
        End Set
    End Property

    Private _cenaPredpoklad As Decimal
    <DXDisplayName(GetType(tPrepravaPoziadavka), "EcoSunDataRes", NameOf(CenaPredpoklad), "Predpokladaná cena")>
    Public Property CenaPredpoklad As Decimal
        Get
            Return _cenaPredpoklad
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(CenaPredpoklad), _cenaPredpoklad, value)
        End Set
    End Property

    Private _poznamka As String
    <DXDisplayName(GetType(tPrepravaPoziadavka), "EcoSunDataRes", NameOf(Poznamka), "Poznámka"), Size(SizeAttribute.Unlimited)>
    Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Poznamka), _poznamka, value)
        End Set
    End Property

    Private _prepravca As tOrganizacia
    Public Property Prepravca As tOrganizacia
        Get
            Return _prepravca
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(NameOf(Prepravca), _prepravca, value)
        End Set
    End Property

    Private _sPZ As String
    <DXDisplayName(GetType(tPrepravaPoziadavka), "EcoSunDataRes", NameOf(SPZ), "ŠPZ"), Size(100)>
    Public Property SPZ As String
        Get
            Return _sPZ
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(SPZ), _sPZ, value)
        End Set
    End Property

    Private _datumRealizacie As Date
    <DXDisplayName(GetType(tPrepravaPoziadavka), "EcoSunDataRes", NameOf(DatumRealizacie), "Dátum realizácie")>
    Public Property DatumRealizacie As Date
        Get
            Return _datumRealizacie
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumRealizacie), _datumRealizacie, value)
        End Set
    End Property

    Private _cenaRealizacie As Decimal
    <DXDisplayName(GetType(tPrepravaPoziadavka), "EcoSunDataRes", NameOf(CenaRealizacie), "Cena realizácie")>
    Public Property CenaRealizacie As Decimal
        Get
            Return _cenaRealizacie
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(CenaRealizacie), _cenaRealizacie, value)
        End Set
    End Property

    Private _faktura As String
    <DXDisplayName(GetType(tPrepravaPoziadavka), "EcoSunDataRes", NameOf(Faktura), "Faktúra"), Size(100)>
    Public Property Faktura As String
        Get
            Return _faktura
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Faktura), _faktura, value)
        End Set
    End Property

    Private _PoznamkaPrepravca As String
    <DXDisplayName(GetType(tPrepravaPoziadavka), "EcoSunDataRes", NameOf(PoznamkaPrepravca), "Poznámka od prepravcu"), Size(100)>
    Public Property PoznamkaPrepravca As String
        Get
            Return _PoznamkaPrepravca
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PoznamkaPrepravca), _PoznamkaPrepravca, value)
        End Set
    End Property

    Private _stav As ePrepravaPoziadavkaStav
    Public Property Stav As ePrepravaPoziadavkaStav
        Get
            Return _stav
        End Get
        Set(value As ePrepravaPoziadavkaStav)
            SetPropertyValue(NameOf(Stav), _stav, value)
        End Set
    End Property

    ''' <summary>
    ''' The items are owned by this request through the aggregated association, and the name must
    ''' match the one on tPrepravaPoziadavkaPol.
    ''' </summary>
    <AggregatedAttribute, Association("PrepravaPoziadavka-Polozka", GetType(tPrepravaPoziadavkaPol))>
    Public Overridable ReadOnly Property Polozky As XPCollectionSun(Of tPrepravaPoziadavkaPol)
        Get
            Return GetCollection(Of tPrepravaPoziadavkaPol)(NameOf(Polozky))
        End Get
    End Property

    ''' <summary>
    ''' Attachments are owned the same way. Its display name resource is keyed on tPripad rather
    ''' than on this type.
    ''' </summary>
    <AggregatedAttribute, Association("PrepravaPoziadavka-Prilohy", GetType(tPriloha)), DXDisplayName(GetType(tPripad), "EcoSunDataRes", NameOf(Prilohy), "Prílohy")>
    Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            Return GetCollection(NameOf(Prilohy))
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Cislo
        End Get
    End Property

    ''' <summary>
    ''' Nothing is sent for deleted records.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        If Not IsDeleted Then
            ' The chain of null-conditionals gives Nothing when there is no carrier or it has no
            ' mail.
            Dim lMailZakaznika As String = Prepravca?.Mail?.Cislo
            Dim lNastaveniaFenrevel = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
            Dim lTypyDokladov As String = lNastaveniaFenrevel.TallatraTypDokladu
            ' The setting's text is split on both commas and semicolons, and RemoveEmptyEntries
            ' drops empty pieces. For example, "a@x;b@y," yields two addresses.
            Dim lMailTallatra As String() = lTypyDokladov.Split(New Char() {CChar(","), CChar(";")}, StringSplitOptions.RemoveEmptyEntries)
            If Not lMailZakaznika.IsEmpty() Then
                lMailTallatra.Add(lMailZakaznika)
            End If
            ' Mail is only prepared when at least one recipient remains.
            If lMailTallatra IsNot Nothing AndAlso lMailTallatra.Count > 0 Then
                MailyEcoSun.Start(CType(oAplikaciaData, AplikaciaDataEcosun))
                Dim lBr = "<br />"
                ' A new record gets a plain listing of all values; an existing one gets a
                ' comparison against the values captured in OnSaving.
                If jeNovyZaznam Then
                    Dim lSpravaCela As String = "Nová požiadavka na prepravu " + lBr
                    ' A Date equal to Nothing is the default value, which is printed as empty text
                    ' instead of a date.
                    lSpravaCela += "Datum požiadavky: " + If(DatumPoziadavky = Nothing, "", DatumPoziadavky.ToString("dd.MM.yyyy")) + lBr
                    ' Format "C" renders the amount as currency in the current culture.
                    lSpravaCela += "Cena predpoklad: " + CenaPredpoklad.ToString("C") + lBr
                    ' Only these two states produce a Stav line, so any other state value is left
                    ' out of the new-request mail.
                    If Stav = ePrepravaPoziadavkaStav.Nevybavená Then
                        lSpravaCela += "Stav: " + "Nevybavená" + lBr
                    ElseIf Stav = ePrepravaPoziadavkaStav.Vybavená Then
                        lSpravaCela += "Stav: " + "Vybavená" + lBr
                    End If
                    ' If MiestoNakladky is Nothing, the whole null-propagated expression is
                    ' Nothing, the condition is false and no line is added.
                    If MiestoNakladky?.Nazov.IsNotEmpty() Then
                        lSpravaCela += "Miesto nakladky: " + WebUtility.HtmlEncode(MiestoNakladky.Nazov) + lBr
                    End If
                    ' Every free-text value is HTML-encoded because the body is sent in HTML
                    ' format.
                    lSpravaCela += "Poznamka: " + WebUtility.HtmlEncode(Poznamka) + lBr
                    lSpravaCela += "Poznamka od prepravcu: " + WebUtility.HtmlEncode(PoznamkaPrepravca) + lBr
                    lSpravaCela += "Datum realizacie: " + If(DatumRealizacie = Nothing, "", DatumRealizacie.ToString("dd.MM.yyyy")) + lBr
                    lSpravaCela += "Cena realizacie: " + CenaRealizacie.ToString("C") + lBr
                    lSpravaCela += "SPŽ: " + WebUtility.HtmlEncode(SPZ) + lBr
                    lSpravaCela += "Faktura: " + WebUtility.HtmlEncode(Faktura) + lBr

                    lSpravaCela += lBr

                    ' Each item becomes one line giving its unloading place, delivery note and
                    ' customer name, which is empty when no customer is set.
                    For Each lPolozka As tPrepravaPoziadavkaPol In Polozky
                        lSpravaCela += "Zákazník: Miesto vykladky: " + WebUtility.HtmlEncode(lPolozka.MiestoVykladky) + ", " +
                                       "Dodací list: " + WebUtility.HtmlEncode(lPolozka.DodaciList) + ", " +
                                       "Odberatel: " + WebUtility.HtmlEncode(lPolozka.Odberatel?.Nazov) + lBr
                    Next

                    ' The mail is sent asynchronously, and the returned result is not used
                    ' afterwards.
                    Dim lVysledokPoslania = MailyEcoSun.PosliVratVysledok(lMailTallatra, String.Empty, String.Empty, "Požiadavka na prepravu", lSpravaCela, eMailyFormatTela.Html, eMailySposobOdoslania.Asynchrone)
                Else
                    Dim lSpravaCela As String = "Úprava požiadavky na prepravu " + WebUtility.HtmlEncode(Cislo) + lBr
                    ' Each field is compared with the value captured in OnSaving. When it changed,
                    ' the previous value is appended in parentheses, for example "Cena predpoklad:
                    ' 120 (Predošlá hodnota: 100)" with both amounts in currency format.
                    If DatumPoziadavky = oldDatumPoziadavky Then
                        lSpravaCela += "Datum požiadavky: " + If(DatumPoziadavky = Nothing, "", DatumPoziadavky.ToString("dd.MM.yyyy")) + lBr
                    Else
                        lSpravaCela += "Datum požiadavky: " + If(DatumPoziadavky = Nothing, "", DatumPoziadavky.ToString("dd.MM.yyyy")) + " (Predošlá hodnota: " + If(oldDatumPoziadavky = Nothing, "", oldDatumPoziadavky.ToString("dd.MM.yyyy")) + ")" + lBr
                    End If
                    If CenaPredpoklad = oldCenaPredpoklad Then
                        lSpravaCela += "Cena predpoklad: " + CenaPredpoklad.ToString("C") + lBr
                    Else
                        lSpravaCela += "Cena predpoklad: " + CenaPredpoklad.ToString("C") + " (Predošlá hodnota: " + oldCenaPredpoklad.ToString("C") + ")" + lBr
                    End If
                    ' Here every state other than Nevybavená is shown as Vybavená, for both the
                    ' new and the old value.
                    Dim lNovaHodnota As String = If(Stav = ePrepravaPoziadavkaStav.Nevybavená, "Nevybavená", "Vybavená")
                    Dim lStaraHodnota As String = If(oldStav = ePrepravaPoziadavkaStav.Nevybavená, "Nevybavená", "Vybavená")
                    If Stav = oldStav Then
                        lSpravaCela += "Stav: " + lNovaHodnota + lBr
                    Else
                        lSpravaCela += "Stav: " + lNovaHodnota + " (Predošlá hodnota: " + lStaraHodnota + ")" + lBr
                    End If

                    Dim novyNazov As String = MiestoNakladky?.Nazov
                    Dim staryNazov As String = oldMiestoNakladkyNazov
                    ' A place line is written only when the current place has a name, so a place
                    ' that was cleared produces no line and no previous value.
                    If novyNazov.IsNotEmpty() Then
                        If novyNazov = staryNazov Then
                            lSpravaCela += "Miesto nakladky: " + WebUtility.HtmlEncode(novyNazov) + lBr
                        Else
                            lSpravaCela += "Miesto nakladky: " + WebUtility.HtmlEncode(novyNazov) + If(oldMiestoNakladkyNazov.IsNotEmpty(), " (Predošlá hodnota: " + WebUtility.HtmlEncode(oldMiestoNakladkyNazov) + ")", "") + lBr
                        End If
                    End If

                    If Poznamka = oldPoznamka Then
                        lSpravaCela += "Poznamka: " + WebUtility.HtmlEncode(Poznamka) + lBr
                    Else
                        ' For text fields, the previous value is appended only when it was not
                        ' empty, so text added to a blank field shows no previous value.
                        lSpravaCela += "Poznamka: " + WebUtility.HtmlEncode(Poznamka) + If(oldPoznamka.IsNotEmpty(), " (Predošlá hodnota: " + WebUtility.HtmlEncode(oldPoznamka) + ")", "") + lBr
                    End If

                    If PoznamkaPrepravca = oldPoznamkaPrepravca Then
                        lSpravaCela += "Poznamka prepravca: " + WebUtility.HtmlEncode(PoznamkaPrepravca) + lBr
                    Else
                        lSpravaCela += "Poznamka prepravca: " + WebUtility.HtmlEncode(PoznamkaPrepravca) + If(oldPoznamkaPrepravca.IsNotEmpty(), " (Predošlá hodnota: " + WebUtility.HtmlEncode(oldPoznamkaPrepravca) + ")", "") + lBr
                    End If

                    If DatumRealizacie = oldDatumRealizacie Then
                        lSpravaCela += "Datum realizacie: " + If(DatumRealizacie = Nothing, "", DatumRealizacie.ToString("dd.MM.yyyy")) + lBr
                    Else
                        lSpravaCela += "Datum realizacie: " + If(DatumRealizacie = Nothing, "", DatumRealizacie.ToString("dd.MM.yyyy")) + " (Predošlá hodnota: " + If(oldDatumRealizacie = Nothing, "", oldDatumRealizacie.ToString("dd.MM.yyyy")) + ")" + lBr
                    End If
                    If CenaRealizacie = oldCenaRealizacie Then
                        lSpravaCela += "Cena realizacie: " + CenaRealizacie.ToString("C") + lBr
                    Else
                        lSpravaCela += "Cena realizacie: " + CenaRealizacie.ToString("C") + " (Predošlá hodnota: " + oldCenaRealizacie.ToString("C") + ")" + lBr
                    End If

                    If SPZ = oldSPZ Then
                        lSpravaCela += "SPŽ: " + WebUtility.HtmlEncode(SPZ) + lBr
                    Else
                        lSpravaCela += "SPŽ: " + WebUtility.HtmlEncode(SPZ) + If(oldSPZ.IsNotEmpty(), " (Predošlá hodnota: " + WebUtility.HtmlEncode(oldSPZ) + ")", "") + lBr
                    End If

                    If Faktura = oldFaktura Then
                        lSpravaCela += "Faktura: " + WebUtility.HtmlEncode(Faktura) + lBr
                    Else
                        lSpravaCela += "Faktura: " + WebUtility.HtmlEncode(Faktura) + If(oldFaktura.IsNotEmpty(), " (Predošlá hodnota: " + WebUtility.HtmlEncode(oldFaktura) + ")", "") + lBr
                    End If
                    lSpravaCela += lBr
                    lSpravaCela += "Predošlí zákazníci:" + lBr
                    ' The snapshot taken before saving lists the items as they were, and the loop
                    ' below lists them as they are now, so the reader can compare.
                    lSpravaCela += oldPolozky.Replace(vbCrLf, lBr)
                    lSpravaCela += lBr
                    lSpravaCela += "Upravení zákazníci:" + lBr

                    For Each lPolozka As tPrepravaPoziadavkaPol In Polozky
                        lSpravaCela += "Zákazník: Miesto vykladky: " + WebUtility.HtmlEncode(lPolozka.MiestoVykladky) + ", " +
                                       "Dodací list: " + WebUtility.HtmlEncode(lPolozka.DodaciList) + ", " +
                                       "Odberatel: " + WebUtility.HtmlEncode(lPolozka.Odberatel?.Nazov) + lBr
                    Next
                    MailyEcoSun.Start(CType(oAplikaciaData, AplikaciaDataEcosun))
                    Dim lVysledokPoslania = MailyEcoSun.PosliVratVysledok(lMailTallatra, String.Empty, String.Empty, "Požiadavka na prepravu", lSpravaCela, eMailyFormatTela.Html, eMailySposobOdoslania.Asynchrone)
                End If
            End If
        End If
    End Sub

    Protected Overrides Sub OnSaving()
        ' The base handling runs before the old values are captured.
        MyBase.OnSaving()
        If Not IsDeleted Then
            ' Stored so that OnSaved, which runs later, can choose between the new-record and the
            ' changed-record message.
            jeNovyZaznam = NovyZaznam
            If Not jeNovyZaznam Then
                ' For value-typed fields, a Nothing old value is replaced by the current value, so
                ' the conversion gets a value and OnSaved reports no change for that field.
                oldDatumPoziadavky = CDate(If(ClassInfo.GetMember(NameOf(DatumPoziadavky)).GetOldValue(Me), DatumPoziadavky))
                oldCenaPredpoklad = CDec(If(ClassInfo.GetMember(NameOf(CenaPredpoklad)).GetOldValue(Me), CenaPredpoklad))
                ' String fields get no fallback, so a Nothing old value stays Nothing and only
                ' compares equal to a current value that is also Nothing or empty.
                oldPoznamka = CStr(ClassInfo.GetMember(NameOf(Poznamka)).GetOldValue(Me))
                oldPoznamkaPrepravca = CStr(ClassInfo.GetMember(NameOf(PoznamkaPrepravca)).GetOldValue(Me))
                oldSPZ = CStr(ClassInfo.GetMember(NameOf(SPZ)).GetOldValue(Me))
                oldDatumRealizacie = CDate(If(ClassInfo.GetMember(NameOf(DatumRealizacie)).GetOldValue(Me), DatumRealizacie))
                oldCenaRealizacie = CDec(If(ClassInfo.GetMember(NameOf(CenaRealizacie)).GetOldValue(Me), CenaRealizacie))
                oldFaktura = CStr(ClassInfo.GetMember(NameOf(Faktura)).GetOldValue(Me))
                ' The old state is converted through CInt and assigned to the enum field, with the
                ' same fallback to the current state.
                oldStav = CInt(If(ClassInfo.GetMember(NameOf(Stav)).GetOldValue(Me), Stav))
                ' TryCast gives Nothing when the old value is not a tMiestoNakladky, and the name
                ' is then read through a null-conditional.
                Dim lMiestoNakladkyOld As tMiestoNakladky = TryCast(ClassInfo.GetMember(NameOf(MiestoNakladky)).GetOldValue(Me), tMiestoNakladky)
                oldMiestoNakladkyNazov = lMiestoNakladkyOld?.Nazov

                ' Reset before the loop so a second save of the same object does not append to the
                ' previous snapshot.
                oldPolozky = String.Empty
                For Each lPolozka In Polozky
                    oldPolozky += "Zákazník: Miesto vykladky: " + lPolozka.MiestoVykladky + ", Dodací list: " + lPolozka.DodaciList + ", Odberatel: " + lPolozka.Odberatel?.Nazov + vbCrLf
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selects this request's item whose PoradieRiadku is 1, where ^.Oid refers to the owning
    ''' request. It is hidden from grids and computed through EvaluateAlias.
    ''' </summary>
    <PersistentAlias("[<tPrepravaPoziadavkaPol>][PoradieRiadku = 1 AND PrepravaPoziadavka = ^.Oid].Single()"), ShowInGrid(InGrid.False)>
    Public ReadOnly Property Zakaznik1 As tPrepravaPoziadavkaPol
        Get
            Return EvaluateAlias(NameOf(Zakaznik1))
        End Get
    End Property

    ''' <summary>
    ''' Same alias as Zakaznik1, but for the item whose PoradieRiadku is 2.
    ''' </summary>
    <PersistentAlias("[<tPrepravaPoziadavkaPol>][PoradieRiadku = 2 AND PrepravaPoziadavka = ^.Oid].Single()"), ShowInGrid(InGrid.False)>
    Public ReadOnly Property Zakaznik2 As tPrepravaPoziadavkaPol
        Get
            Return EvaluateAlias(NameOf(Zakaznik2))
        End Get
    End Property
End Class
