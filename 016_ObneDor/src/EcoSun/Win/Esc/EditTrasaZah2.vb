' This form edits one leg of a business trip (a tSluzobnaCesta) belonging to a parent tPrikazSC.
' Its controls are bound to the leg's properties. When a new leg is shown, its times, places,
' odometer start, transport mode, vehicle and home country are filled from the parent order or
' from an earlier leg. Choosing departure, arrival or border-crossing addresses from the Google
' Places editors stores their details in the three PlaceDetails fields. Once both departure and
' arrival details exist and a vehicle is selected, DajKilometre asks for route distance and
' duration and writes kilometres and arrival time back to the leg.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering
Imports Newtonsoft.Json
Imports System.Net.Http
Imports DevExpress.Xpo

Namespace EcoSun.Win.Esc
Public Class EditTrasaZah2

    ''' <summary>
    ''' Gives typed access to the base form's EditObject, which this form treats as a
    ''' tSluzobnaCesta; every handler below reads and writes the leg through it.
    ''' </summary>
    Public ReadOnly Property EditObjectTrasa() As tSluzobnaCesta
        Get
            Return CType(Me.EditObject, tSluzobnaCesta)
        End Get
    End Property

#Region "Google MAPA"
    ''' <summary>
    ''' Details of the last departure place picked; DajKilometre needs this field and GooglePrichod
    ''' both set before it requests a route.
    ''' </summary>
    Private GoogleOdchod As PlaceDetails = Nothing
    ''' <summary>
    ''' Details of the last arrival place picked; together with GoogleOdchod it allows the distance
    ''' calculation.
    ''' </summary>
    Private GooglePrichod As PlaceDetails = Nothing
    ''' <summary>
    ''' Optional border-crossing details; when set with a non-empty address, DajKilometre splits the
    ''' route into two requests.
    ''' </summary>
    Private GoogleHranicPrechod As PlaceDetails = Nothing
    ''' <summary>
    ''' Key passed to each SpolocneFunkcieEsc.DajVysledokTrasy call.
    ''' </summary>
    Private APIGoogle As String = "YOUR_GOOGLE_API_KEY"

#End Region

#Region "Konstruktory"
    ''' <summary>
    ''' Only builds the designer controls, so no data bindings are created on this path.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
    End Sub
    ''' <summary>
    ''' Bindings need the controls from InitializeComponent and the edit context from the base
    ''' constructor, so InitProperties runs last.
    ''' </summary>
    Public Sub New(EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        Me.InitializeComponent()
        InitProperties()
    End Sub
#End Region
    ''' <summary>
    ''' Binds each editor to a leg property, and the lookups to collections loaded through the
    ''' form's EditUnitOfWork so the chosen objects belong to the same unit of work as the edited
    ''' leg.
    ''' </summary>
    Private Sub InitProperties()
        ' zdroj bind & zdroj table XPO tSluzobnaCesta
        BindXpoTextEdit(bDateEditOdchodCas, "SCOdchod")
        BindXpoTextEdit(bDateEditPrichodCas, "SCPrichod")

        BindXpoTextEdit(BTextEditKmMesto, "SCPocetKMMesto")
        BindXpoTextEdit(BTextEditKmSpolu, "SCPocetKM")

        ' Transport mode lookup shows the code and name columns and displays the name.
        BindXpoLookup(BLookUpEditXpcSposobDopravy, _
                      "SposobCestovaniaNazov", _
                      New XPCollectionSun(EditUnitOfWork, GetType(tSposobCestovania)), _
                      "SCSposobCestovania!", _
                      New String() {"SposobCestovaniaKod", "SposobCestovaniaNazov"})

        ' Vehicle lookup shows the plate and name columns and displays the plate.
        BindXpoLookup(BLookUpEditXpcVozidlo, _
                      "VozidloSpz", _
                      New XPCollectionSun(EditUnitOfWork, GetType(tMotoroveVozidlo)), _
                      "SCVozidlo!", _
                      New String() {"VozidloSpz", "VozidloNazov"})

        ' Address editors are bound as plain text, so a typed address is stored even when no place
        ' is selected.
        BindXpoTextEdit(BButtonEditGooglePlacesOdchod, "AdresaOdchod")
        BindXpoTextEdit(BButtonEditGooglePlacesPrichod, "AdresaPrichod")
        BindXpoTextEdit(BButtonEditGooglePlacesHranicnyPrechod, "AdresaHranicPrechod")
        BindXpoDateEdit(BDateEditCasHranicPrechod, "SCPrechodHranice")
    End Sub

    ''' <summary>
    ''' Handles Shown despite its name, so defaults are filled after the form and its bindings are
    ''' ready.
    ''' </summary>
    Private Sub EditTrasa_Load(sender As Object, e As EventArgs) Handles Me.Shown
        NovyZaznam()
    End Sub

    ''' <summary>
    ''' Fills defaults only for a new record; an existing leg is left unchanged.
    ''' </summary>
    Private Sub NovyZaznam()
        If Me.EditObjectTrasa.NovyZaznam Then

            '-- vytvorenie automatického odchodu a príchodu z predchádzajúcej trasy
            '-- Máme vôbec nejakú predchádzajúcu trasu ???
            If CType(ParentObject, tPrikazSC).SluzobnaCesta.Count = 0 Then
                '-- Nemame - ide zatial o prvú trasu
                '-- – miesto od ktorého sa počíta prvá trasa obsahuje firemná adresa alebo adresa pobočky a naviazané sú na posádku služobnej cesty a to na 8:00 domáci čas a to ako odchod
                EditObjectTrasa.SCOdchodMesto = CType(ParentObject, tPrikazSC).PrikazZaciatokMiesto

                ' Only the date part of the parent's start is kept, so a start at 14:30 on any day
                ' gives departure 08:00 and arrival 09:00 that day.
                Dim zaciatok As DateTime = CType(ParentObject, tPrikazSC).PrikazZaciatok.Date

                EditObjectTrasa.SCOdchod = zaciatok.AddHours(8)

                ' -- môžeme pokladať za default
                '  – na 9:00 domáci čas  a to ako príchod. Zároveň sa naplní hranica "do"
                EditObjectTrasa.SCPrichod = zaciatok.AddHours(9)
                ' The first default leg is marked as ending at a border crossing;
                ' PokracovanieCesty passes this flag on to the next leg's start.
                EditObjectTrasa.HranicnyPrechodDo = True

                '-- tachometer, ak je zadané o aké vozidlo ide
            If Not EditObjectTrasa.SCVozidlo Is Nothing AndAlso Not CType(ParentObject, tPrikazSC).PrikazZaciatok.Date = CDate(Nothing) Then

                ' The odometer search compares only dates, so every leg of the same vehicle that
                ' arrived on or before this day is a candidate and the newest arrival wins.
                Dim datumPrikazu As DateTime = CType(ParentObject, tPrikazSC).PrikazZaciatok.Date

                '-- 1. skúsime poslednú posádku kde presne sa končí alebo začína cesta v zadaný deň
                Dim obj_posadka As tSluzobnaCesta = (From d As tSluzobnaCesta In New XPQuery(Of tSluzobnaCesta)(EditUnitOfWork) _
                                                     Where d.SCVozidlo.Oid = EditObjectTrasa.SCVozidlo.Oid And d.SCPrichod.Date <= datumPrikazu.Date Order By d.SCPrichod Descending).FirstOrDefault

                ' Stays 0 only if neither source gives a value; ZobrazStavTachometra then computes
                ' nothing.
                Dim PredZaciatokTachometer As Decimal = 0

                ' First choice is the end reading of the vehicle's latest earlier leg; otherwise
                ' the reading stored on the vehicle itself is used.
                If Not obj_posadka Is Nothing Then
                    ' ---------- z výsledku obj_posadka dosadíme value
                    PredZaciatokTachometer = obj_posadka.TachometerKoniec
                Else

                    '-- 2 -ak neexistuje, skúsime konkrétne vozidlo vzať z firemných najnovších hodnôt
                    '-- Skúsime hodnotu z prípravy vozidiel
                    ' --------- prepíšeme value
                    PredZaciatokTachometer = EditObjectTrasa.SCVozidlo.VozidloStavTachometer
                End If

                '-- zapíše ho do polia
                ' Obe možnosti
                EditObjectTrasa.TachometerZaciatok = PredZaciatokTachometer
                ' The value also goes into the control because ZobrazStavTachometra reads the
                ' start reading from the control and not from the object.
                BCalcEditTachoZaciatok.EditValue = PredZaciatokTachometer

                ' vypočíta hodnotu
                ZobrazStavTachometra()

            End If

            Else
                '-- Máme A hľadáme POSLEDNÚ trasu

                'posledna Datumova hodnota v posadke
                Dim maxDatum As DateTime = CType(ParentObject, tPrikazSC).SluzobnaCesta.Cast(Of Object)().Max(Function(x) x.SCPrichod)

                'A hľadáme OPROTI  'PrikazZaciatok
                If Not maxDatum = CDate(Nothing) Then

                    ' The parent's legs are read through late binding on Object, and the first leg
                    ' whose arrival equals the latest arrival is taken as the previous leg.
                    Dim posledna As tSluzobnaCesta = _
                        CType(CType(ParentObject, tPrikazSC).SluzobnaCesta.Cast(Of Object)() _
                        .Where(Function(r As Object) r.SCPrichod = maxDatum) _
                        .FirstOrDefault, tSluzobnaCesta)

                    ' The odometer is carried over only when the previous leg has a non-zero end
                    ' reading, so a leg without readings leaves the new start empty.
                    If Not posledna Is Nothing Then

                        '-- Ak je posledny záznam kompletný (ma tachometer)
                        If Not posledna.TachometerKoniec = 0 Then

                            ' ak je kompletne dopočítaný
                            EditObjectTrasa.TachometerZaciatok = posledna.TachometerKoniec

                            ' Keeps the calculator in step with the object, as in the first-leg
                            ' branch.
                            BCalcEditTachoZaciatok.EditValue = posledna.TachometerKoniec

                        End If
                    End If
                    End If


            End If

            ' For every new leg, in both branches, transport mode and vehicle come from the parent
            ' order and replace whatever the leg held.
            EditObjectTrasa.SCSposobCestovania = CType(ParentObject, tPrikazSC).PrikazDoprava
            EditObjectTrasa.SCVozidlo = CType(ParentObject, tPrikazSC).PrikazVozidlo

            ' The home country from the global settings becomes the departure country, looked up
            ' by Oid in the leg's own session so the reference belongs to that session.
            If CType(AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.DomaciStat IsNot Nothing Then

                Dim c As New XPCollectionSun(Of tStat)(EditObjectTrasa.Session, CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), CType(AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.DomaciStat.Oid))
                ' If no country with that Oid exists in the session, SCStatOd keeps its value.
                If c.Count > 0 Then
                    EditObjectTrasa.SCStatOd = c.Object(0)
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' The current leg is kept before the base call, because after it EditObjectTrasa refers to the
    ''' newly created leg.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        Dim o_Trasa As tSluzobnaCesta = Me.EditObjectTrasa
        MyBase.BarKlikNovy()
        '-- doplniť príchod a nový odchod, Vozidlo, SposobCestovania
        '-- všadem pokračovanie cesty
        PokracovanieCesty(o_Trasa)
    End Sub

    '-- Pokračovanie cesty -- nie posadka, ale vetva posadky
    Private Sub PokracovanieCesty(odlozenaTrasa As tSluzobnaCesta)
        ' The new leg continues the previous one: same vehicle and mode, and it departs from where
        ' and when the previous leg arrived.
        EditObjectTrasa.SCVozidlo = odlozenaTrasa.SCVozidlo
        EditObjectTrasa.SCSposobCestovania = odlozenaTrasa.SCSposobCestovania

        EditObjectTrasa.SCOdchod = odlozenaTrasa.SCPrichod

        EditObjectTrasa.SCOdchodMesto = odlozenaTrasa.SCPrichodMesto
            EditObjectTrasa.SCStatOd = odlozenaTrasa.SCStatDo
        ' A previous leg that ended at a border makes the new leg start at a border.
        EditObjectTrasa.HranicnyPrechodOd = odlozenaTrasa.HranicnyPrechodDo

        ' Arrival is set one hour after departure as a placeholder, as for the first leg; a route
        ' calculation later replaces it.
        EditObjectTrasa.SCPrichod = EditObjectTrasa.SCOdchod.AddHours(1)

            ' When the leg starts at a border crossing, the departure country copied from the
            ' previous leg's arrival country is cleared.
            If EditObjectTrasa.HranicnyPrechodOd Then
                EditObjectTrasa.SCStatOd = Nothing
            Else
            End If

            ' Focus goes to the transport mode, which the user usually picks next for the new leg.
            BLookUpEditXpcSposobDopravy.Focus()
    End Sub

    ''' <summary>
    ''' The vehicle is kept only when the mode code is AUS, AUV, AVL or ASL; any other mode clears
    ''' it.
    ''' </summary>
    Private Sub BLookUpEditXpcSposobDopravy_Validated(sender As Object, e As EventArgs) Handles BLookUpEditXpcSposobDopravy.Validated
        'Pouze u těchto možností se povoluje vybírat vozidlo
        If (Not Me.EditObjectTrasa.SCSposobCestovania?.SposobCestovaniaKod = "AUS") Then
            If (Not Me.EditObjectTrasa.SCSposobCestovania?.SposobCestovaniaKod = "AUV") Then
                If (Not Me.EditObjectTrasa.SCSposobCestovania?.SposobCestovaniaKod = "AVL") Then
                    If (Not Me.EditObjectTrasa.SCSposobCestovania?.SposobCestovaniaKod = "ASL") Then
                        Me.EditObjectTrasa.SCVozidlo = Nothing
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps arrival from coming before departure: a departure moved past the arrival pulls the
    ''' arrival up to the same value.
    ''' </summary>
    Private Sub bDateEditOdchodCas_Validated(sender As Object, e As EventArgs) Handles bDateEditOdchodCas.Validated
        If CDate(bDateEditPrichodCas.EditValue) < CDate(bDateEditOdchodCas.EditValue) Then
            bDateEditPrichodCas.EditValue = bDateEditOdchodCas.EditValue
        End If
    End Sub

    ''' <summary>
    ''' Runs on Validated. Details are fetched only when the text has a value and a place was
    ''' actually selected from the suggestions; the country is then matched to a tStat by its Stat
    ''' field.
    ''' </summary>
    Private Sub BButtonEditGooglePlacesOdchod_EditValueChanged(sender As Object, e As EventArgs) Handles BButtonEditGooglePlacesOdchod.Validated
        If DataSpolFun.MaHodnotu(BButtonEditGooglePlacesOdchod.EditValue) Then
            If Not String.IsNullOrEmpty(BButtonEditGooglePlacesOdchod.SelectedPlaceId) Then
                GoogleOdchod = BButtonEditGooglePlacesOdchod.GetPlaceDetails(BButtonEditGooglePlacesOdchod.SelectedPlaceId)
                If GoogleOdchod IsNot Nothing Then
                    EditObjectTrasa.AdresaOdchod = GoogleOdchod.FormattedAddress
                    EditObjectTrasa.SCStatOd = CType(EditUnitOfWork.FindObject(GetType(tStat), CriteriaOperator.Parse(String.Format("{0} = ?", "Stat"), GoogleOdchod.Country)), tStat)
                    ' Kilometres are computed only when the arrival place is known too and a
                    ' vehicle is chosen, so the order in which the two addresses are entered does
                    ' not matter.
                    If GooglePrichod IsNot Nothing Then
                        If DataSpolFun.MaHodnotu(BLookUpEditXpcVozidlo.EditValue) Then
                            DajKilometre(CType(EditUnitOfWork, UnitOfWorkEcoSun), BLookUpEditXpcVozidlo.EditValue)
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The border-crossing date is taken from the departure date. This handler does not recompute
    ''' kilometres; the border is used the next time a departure or arrival is validated.
    ''' </summary>
    Private Sub BButtonEditGooglePlacesHranicnyPrechod_EditValueChanged(sender As Object, e As EventArgs) Handles BButtonEditGooglePlacesHranicnyPrechod.Validated
        If DataSpolFun.MaHodnotu(BButtonEditGooglePlacesHranicnyPrechod.EditValue) Then
            EditObjectTrasa.SCPrechodHranice = EditObjectTrasa.SCOdchod.Date
            If Not String.IsNullOrEmpty(BButtonEditGooglePlacesHranicnyPrechod.SelectedPlaceId) Then
                GoogleHranicPrechod = BButtonEditGooglePlacesHranicnyPrechod.GetPlaceDetails(BButtonEditGooglePlacesHranicnyPrechod.SelectedPlaceId)
                If GoogleHranicPrechod IsNot Nothing Then
                    EditObjectTrasa.AdresaHranicPrechod = GoogleHranicPrechod.FormattedAddress
                    EditObjectTrasa.HranicPrechodStat = CType(EditUnitOfWork.FindObject(GetType(tStat), CriteriaOperator.Parse(String.Format("{0} = ?", "Stat"), GoogleHranicPrechod.Country)), tStat)
                End If
            End If
        Else
            ' An empty border address clears only the country; GoogleHranicPrechod keeps its
            ' earlier details.
            EditObjectTrasa.HranicPrechodStat = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the departure handler: stores arrival details and the arrival country, then
    ''' recomputes kilometres if departure details and a vehicle exist.
    ''' </summary>
    Private Sub BButtonEditGooglePlacesPrichod_EditValueChanged(sender As Object, e As EventArgs) Handles BButtonEditGooglePlacesPrichod.Validated
        If DataSpolFun.MaHodnotu(BButtonEditGooglePlacesPrichod.EditValue) Then
            If Not String.IsNullOrEmpty(BButtonEditGooglePlacesPrichod.SelectedPlaceId) Then
                GooglePrichod = BButtonEditGooglePlacesPrichod.GetPlaceDetails(BButtonEditGooglePlacesPrichod.SelectedPlaceId)
                If GooglePrichod IsNot Nothing Then
                    EditObjectTrasa.AdresaPrichod = GooglePrichod.FormattedAddress
                    EditObjectTrasa.SCStatDo = CType(EditUnitOfWork.FindObject(GetType(tStat), CriteriaOperator.Parse(String.Format("{0} = ?", "Stat"), GooglePrichod.Country)), tStat)
                    If GoogleOdchod IsNot Nothing Then
                        If DataSpolFun.MaHodnotu(BLookUpEditXpcVozidlo.EditValue) Then
                            DajKilometre(CType(EditUnitOfWork, UnitOfWorkEcoSun), BLookUpEditXpcVozidlo.EditValue)
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does nothing unless both departure and arrival details exist. Each successful request writes
    ''' the distance rounded to whole kilometres, with halves away from zero. A failed request shows
    ''' a warning and leaves that part unchanged.
    ''' </summary>
    Private Sub DajKilometre(ByRef in_UOW As UnitOfWorkEcoSun, in_motoroveVozidlo As tMotoroveVozidlo)
        Dim vt As VysledokTrasy = Nothing


        If Not GoogleOdchod Is Nothing AndAlso Not GooglePrichod Is Nothing Then

            'ak existuje hranicny prechod
            If Not GoogleHranicPrechod Is Nothing AndAlso Not String.IsNullOrEmpty(GoogleHranicPrechod.FormattedAddress) Then

                '------------------------------------------ Odchod-Hranica-------------------------------------------
                'vzdialenost odchod - hranicny prechod
                vt = SpolocneFunkcieEsc.DajVysledokTrasy(in_UOW, APIGoogle, in_motoroveVozidlo, GoogleOdchod.FormattedAddress, GoogleHranicPrechod.FormattedAddress)
                ' Travel seconds of the successful parts are summed; a failed part adds nothing to
                ' the arrival time.
                Dim n_SekundyPresun_O_H As Int64 = 0

                If Not vt Is Nothing AndAlso vt.JeOk Then
                    ' The first part replaces the total; e.g. 12.5 km rounds to 13.
                    BTextEditKmSpolu.EditValue = Math.Round(CType(vt.Vzdialenost_km, Decimal), 0, MidpointRounding.AwayFromZero)
                    EditObjectTrasa.SCPocetKM = Math.Round(CType(vt.Vzdialenost_km, Decimal), 0, MidpointRounding.AwayFromZero)
                    n_SekundyPresun_O_H += vt.Cas_s
                Else
                    If vt IsNot Nothing Then
                        Info.Vystraha("Chyba(O-H):", vt.Chyba)
                    Else
                        Info.Vystraha("Chyba(O-H) pri získavaní vzdialenosti!")
                    End If
                End If


                '------------------------------------------ Hranica-Prichod  -------------------------------------------

                vt = SpolocneFunkcieEsc.DajVysledokTrasy(in_UOW, APIGoogle, in_motoroveVozidlo, GoogleHranicPrechod.FormattedAddress, GooglePrichod.FormattedAddress)

                If Not vt Is Nothing AndAlso vt.JeOk Then
                    ' The second part is added to the total, e.g. 13 + 30 (from 30.4) = 43 km, and
                    ' the control shows the sum.
                    EditObjectTrasa.SCPocetKM += Math.Round(CType(vt.Vzdialenost_km, Decimal), 0, MidpointRounding.AwayFromZero)
                    BTextEditKmSpolu.EditValue = EditObjectTrasa.SCPocetKM
                    n_SekundyPresun_O_H += vt.Cas_s
                Else
                    If vt IsNot Nothing Then
                        Info.Vystraha("Chyba(H-P):", vt.Chyba)
                    Else
                        Info.Vystraha("Chyba(H-P) pri získavaní vzdialenosti!")
                    End If
                End If

                ' Arrival becomes departure plus the summed driving time; with both parts failed
                ' it equals the departure.
                EditObjectTrasa.SCPrichod = EditObjectTrasa.SCOdchod.AddSeconds(n_SekundyPresun_O_H)

            Else ' bez hranicneho prechodu

                ' Without a border, a single request from departure to arrival sets kilometres and
                ' arrival time.
                vt = SpolocneFunkcieEsc.DajVysledokTrasy(in_UOW, APIGoogle, in_motoroveVozidlo, GoogleOdchod.FormattedAddress, GooglePrichod.FormattedAddress)

                If Not vt Is Nothing AndAlso vt.JeOk Then
                    'doplni pole
                    BTextEditKmSpolu.EditValue = Math.Round(CType(vt.Vzdialenost_km, Decimal), 0, MidpointRounding.AwayFromZero)
                    EditObjectTrasa.SCPocetKM = Math.Round(CType(vt.Vzdialenost_km, Decimal), 0, MidpointRounding.AwayFromZero)
                    EditObjectTrasa.SCPrichod = EditObjectTrasa.SCOdchod.AddSeconds(vt.Cas_s)

                Else
                    If Not vt Is Nothing Then

                        Info.Vystraha("Chyba(O-P):", vt.Chyba)

                    Else
                        Info.Vystraha("Chyba(O-P) pri získavaní vzdialenosti!")
                    End If
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' End reading = start + leg kilometres, e.g. 10000 + 43 = 10043, written to the control and to
    ''' both object properties; a zero start leaves everything as it is.
    ''' </summary>
    Private Sub ZobrazStavTachometra()
        If CType(BCalcEditTachoZaciatok.EditValue, Decimal) <> 0 Then

            BCalcEditTachoKoniec.EditValue = CType(BCalcEditTachoZaciatok.EditValue, Decimal) + EditObjectTrasa.SCPocetKM
            EditObjectTrasa.TachometerZaciatok = CType(BCalcEditTachoZaciatok.EditValue, Decimal)
            EditObjectTrasa.TachometerKoniec = CType(BCalcEditTachoKoniec.EditValue, Decimal)
        End If
    End Sub

    ''' <summary>
    ''' Any layout upgrade of BLayoutControl1 is handled by the base form's LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl2_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
