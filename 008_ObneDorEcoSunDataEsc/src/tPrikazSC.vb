' Holds one travel order as a DevExpress XPO persistent object and rebuilds its settlement from
' the child records linked through aggregated associations. Prepocet checks that home state and
' currency codes are available, then calls AktualizujPrikaz. AktualizujPrikaz deletes all
' settlement rows and day rows, recomputes own-vehicle costs and daily allowances, adds side
' expenses and advances, and finally writes one sum row per currency. Every settlement amount goes
' through DoplnRiadokVyuctovania, which adds onto an existing row with the same code or creates a
' new row, so the clearing step must run first. Foreign day rows get a percentage first and an
' amount in a later pass.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSunUcto)>
<NazovTabulky("Príkaz na SC", "Príkazy na SC")>
Public Class tPrikazSC
    Inherits XpoEcoSun


    <NonPersistent>
    Public Shared EditForm As System.Type

    ''' <summary>
    ''' Backing fields for the persistent properties below; each one is written only through
    ''' SetPropertyValue in its setter.
    ''' </summary>
    Private _prikazTyp As tTypSC
    Private _prikazCislo As Integer
    Private _prikazZamestnanec As tKmen
    Private _prikazZaciatok As DateTime
    Private _prikazZaciatokMiesto As tMesto
    Private _cielCesty As String
    Private _prikazKoniecMiesto As tMesto
    Private _prikazKoniec As DateTime
    Private _prikazUcel As tUcelSC
    Private _prikazStravne As Boolean
    Private _prikazStravovanieCele As Boolean
    Private _prikazStravovanieCiastocne As Boolean
    Private _prikazUbytovanie As Boolean
    Private _prikazCestovne As Boolean
    Private _prikazVreckove As Boolean
    Private _prikazPoistenie As Boolean
    Private _prikazVedlajsie As Boolean
    Private _prikazVydanie As DateTime
    Private _prikazVyslal As String
    Private _prikazDoprava As tSposobCestovania
    Private _prikazVozidlo As tMotoroveVozidlo
    Private _spravaZoSC As String
    ''' <summary>
    ''' These amounts are filled by the recalculation methods below, except the allowance reduction
    ''' and its reason, which no method in this class assigns.
    ''' </summary>
    Private _nahradaVlastneVozidlo As Decimal
    Private _phmVlastneVozidlo As Decimal
    Private _stravneSkVypocitane As Decimal
    Private _stravneSkZnizeneDovod As String
    Private _stravneSkZnizene As Decimal
    Private _zalohaTuzemska As Decimal
    Private _vydavokVedlaTuzemsky As Decimal

    <DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "lDomacaMena", "Domaca mena")>
    Public ReadOnly Property lDomacaMena() As String
        Get
            ' Falls back to the literal "EUR" when the global settings hold no home currency. If
            ' the setting exists but its code is empty, the empty code is returned, and Prepocet
            ' then stops.
            Dim dm As String = "EUR"
            If CType(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.DomacaMena IsNot Nothing Then
                dm = CType(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.DomacaMena.KodMeny
            End If
            Return dm
        End Get

    End Property

    <DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "lDomaciStat", "lDomaciStat")>
    Public ReadOnly Property lDomaciStat() As String
        Get
            ' Falls back to the literal "SK" when no home state is set. An empty Skratka2 on a set
            ' state is returned as is and makes Prepocet stop.
            Dim st As String = "SK"
            If CType(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.DomaciStat IsNot Nothing Then
                st = CType(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.DomaciStat.Skratka2
            End If
            Return st
        End Get
    End Property

    ''' <summary>
    ''' Passes a new tPrikazSCValidator through ValidatorGlobal.PridajValidator and binds the
    ''' validator it returns to this object via InitValidator.
    ''' </summary>
    Public Sub New(ByVal session As EcoSun.Data.UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim val As ValidatorBase = ValidatorGlobal.PridajValidator(New tPrikazSCValidator)
        InitValidator(val)
    End Sub
    <ShowInGrid(InGrid.Vzdy),
        DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "PrikazTyp", "Typ príkazu")>
    Public Property PrikazTyp As tTypSC
        Get
            Return _prikazTyp
        End Get
        Set(value As tTypSC)
            ' Every setter here calls SetPropertyValue with the property name as a string so XPO
            ' tracks the change; renaming a property means updating that string too.
            SetPropertyValue("PrikazTyp", _prikazTyp, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy),
        DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "PrikazCislo", "Číslo príkazu")>
    Public Property PrikazCislo As Integer
        Get
            Return _prikazCislo
        End Get
        Set(value As Integer)
            SetPropertyValue("PrikazCislo", _prikazCislo, value)
        End Set
    End Property
    ''' <summary>
    ''' Persistent("Zamestnanec") maps this reference to a column named Zamestnanec instead of the
    ''' property name.
    ''' </summary>
    <ShowInGrid(InGrid.Vzdy),
        DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "PrikazZamestnanec", "Zamestnanec"),
        Persistent("Zamestnanec")>
    Public Property PrikazZamestnanec As tKmen
        Get
            Return _prikazZamestnanec
        End Get
        Set(value As tKmen)
            SetPropertyValue("PrikazZamestnanec", _prikazZamestnanec, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy),
        DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "PrikazZaciatok", "Začiatok SC")>
    Public Property PrikazZaciatok As DateTime
        Get
            Return _prikazZaciatok
        End Get
        Set(value As DateTime)
            ' The start keeps its time of day, unlike PrikazKoniec.
            SetPropertyValue("PrikazZaciatok", _prikazZaciatok, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy),
        DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "PrikazZaciatokMiesto", "Nástup na SC")>
    Public Property PrikazZaciatokMiesto As tMesto
        Get
            Return _prikazZaciatokMiesto
        End Get
        Set(value As tMesto)
            SetPropertyValue("PrikazZaciatokMiesto", _prikazZaciatokMiesto, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy),
       DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "CielCesty", "Cieľ SC")>
    Public Property CielCesty As String
        Get
            Return _cielCesty
        End Get
        Set(value As String)
            SetPropertyValue("CielCesty", _cielCesty, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy),
        DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "PrikazKoniecMiesto", "Ukončenie SC")>
    Public Property PrikazKoniecMiesto As tMesto
        Get
            Return _prikazKoniecMiesto
        End Get
        Set(value As tMesto)
            SetPropertyValue("PrikazKoniecMiesto", _prikazKoniecMiesto, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy),
        DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "PrikazKoniec", "Koniec SC")>
    Public Property PrikazKoniec As DateTime
        Get
            Return _prikazKoniec
        End Get
        Set(value As DateTime)
            ' Only the date part is stored, so 18:30 on a given day becomes midnight of that day.
            SetPropertyValue("PrikazKoniec", _prikazKoniec, value.Date)
        End Set
    End Property

    <ShowInGrid(InGrid.Vzdy),
        DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "PrikazUcel", "Účel SC")>
    Public Property PrikazUcel As tUcelSC
        Get
            Return _prikazUcel
        End Get
        Set(value As tUcelSC)
            SetPropertyValue("PrikazUcel", _prikazUcel, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy),
        DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "PrikazStravne", "Poskytnuté stravné")>
    Public Property PrikazStravne As Boolean
        Get
            Return _prikazStravne
        End Get
        Set(value As Boolean)
            SetPropertyValue("PrikazStravne", _prikazStravne, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy),
       DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "PrikazStravovanieCele", "Poskytnuté celé stravovanie")>
    Public Property PrikazStravovanieCele As Boolean
        Get
            Return _prikazStravovanieCele
        End Get
        Set(value As Boolean)
            SetPropertyValue("PrikazStravovanieCele", _prikazStravovanieCele, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy),
       DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "PrikazStravovanieCiastocne", "Posk. čiast. stravovanie")>
    Public Property PrikazStravovanieCiastocne As Boolean
        Get
            Return _prikazStravovanieCiastocne
        End Get
        Set(value As Boolean)
            SetPropertyValue("PrikazStravovanieCiastocne", _prikazStravovanieCiastocne, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy),
       DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "PrikazUbytovanie", "Posk. ubytovanie")>
    Public Property PrikazUbytovanie As Boolean
        Get
            Return _prikazUbytovanie
        End Get
        Set(value As Boolean)
            SetPropertyValue("PrikazUbytovanie", _prikazUbytovanie, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy),
       DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "PrikazCestovne", "Poskyt cestovné")>
    Public Property PrikazCestovne As Boolean
        Get
            Return _prikazCestovne
        End Get
        Set(value As Boolean)
            SetPropertyValue("PrikazCestovne", _prikazCestovne, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy),
       DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "PrikazVreckove", "Poskytnuté vreckové")>
    Public Property PrikazVreckove As Boolean
        Get
            Return _prikazVreckove
        End Get
        Set(value As Boolean)
            SetPropertyValue("PrikazVreckove", _prikazVreckove, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy),
       DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "PrikazPoistenie", "Poskytnuté poistenie")>
    Public Property PrikazPoistenie As Boolean
        Get
            Return _prikazPoistenie
        End Get
        Set(value As Boolean)
            SetPropertyValue("PrikazPoistenie", _prikazPoistenie, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy),
       DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "PrikazVedlajsie", "Posk. vedľ. výdavky")>
    Public Property PrikazVedlajsie As Boolean
        Get
            Return _prikazVedlajsie
        End Get
        Set(value As Boolean)
            SetPropertyValue("PrikazVedlajsie", _prikazVedlajsie, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy),
       DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "PrikazVydanie", "Dátum vydania")>
    Public Property PrikazVydanie As DateTime
        Get
            Return _prikazVydanie
        End Get
        Set(value As DateTime)
            SetPropertyValue("PrikazVydanie", _prikazVydanie, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy),
       DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "PrikazVyslal", "Zodpovedný vedúci")>
    Public Property PrikazVyslal As String
        Get
            Return _prikazVyslal
        End Get
        Set(value As String)
            SetPropertyValue("PrikazVyslal", _prikazVyslal, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy),
       DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "PrikazDoprava", "Spôsob cestovania")>
    Public Property PrikazDoprava As tSposobCestovania
        Get
            Return _prikazDoprava
        End Get
        Set(value As tSposobCestovania)
            SetPropertyValue("PrikazDoprava", _prikazDoprava, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy),
       DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "PrikazVozidlo", "Motorové vozidlo")>
    Public Property PrikazVozidlo As tMotoroveVozidlo
        Get
            Return _prikazVozidlo
        End Get
        Set(value As tMotoroveVozidlo)
            SetPropertyValue("PrikazVozidlo", _prikazVozidlo, value)
        End Set
    End Property
    ''' <summary>
    ''' Unlimited size lets XPO map this to a long text column instead of the default limited string
    ''' length.
    ''' </summary>
    <Size(SizeAttribute.Unlimited),
      DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "SpravaZoSC", "Správa")>
    Public Property SpravaZoSC As String
        Get
            Return _spravaZoSC
        End Get
        Set(value As String)
            SetPropertyValue("SpravaZoSC", _spravaZoSC, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy),
       DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "NahradaVlastneVozidlo", "Náhrada za vl. vozidlo")>
    Public Property NahradaVlastneVozidlo As Decimal
        Get
            Return _nahradaVlastneVozidlo
        End Get
        Set(value As Decimal)
            SetPropertyValue("NahradaVlastneVozidlo", _nahradaVlastneVozidlo, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy),
       DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "PhmVlastneVozidlo", "Náhrada za PHM")>
    Public Property PhmVlastneVozidlo() As Decimal
        Get
            Return _phmVlastneVozidlo
        End Get
        Set(value As Decimal)
            SetPropertyValue("PhmVlastneVozidlo", _phmVlastneVozidlo, value)
        End Set
    End Property
    ''' <summary>
    ''' Written by PrepocetStravnehoNaSluzovnejCesteTuzemske, which replaces the value on each call
    ''' rather than adding to it.
    ''' </summary>
    <ShowInGrid(InGrid.Vzdy),
       DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "StravneSkVypocitane", "Vypočítané stravné")>
    Public Property StravneSkVypocitane As Decimal
        Get
            Return _stravneSkVypocitane
        End Get
        Set(value As Decimal)
            SetPropertyValue("StravneSkVypocitane", _stravneSkVypocitane, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy),
       DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "StravneSkZnizeneDovod", "Dôvod zníženia stravného")>
    Public Property StravneSkZnizeneDovod As String
        Get
            Return _stravneSkZnizeneDovod
        End Get
        Set(value As String)
            SetPropertyValue("StravneSkZnizeneDovod", _stravneSkZnizeneDovod, value)
        End Set
    End Property
    ''' <summary>
    ''' No method in this class assigns the reduction; it affects results only through the
    ''' StravneTuzemske alias.
    ''' </summary>
    <ShowInGrid(InGrid.Vzdy),
      DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "StravneSkZnizene", "Čiastka zníženia stravného")>
    Public Property StravneSkZnizene As Decimal
        Get
            Return _stravneSkZnizene
        End Get
        Set(value As Decimal)
            SetPropertyValue("StravneSkZnizene", _stravneSkZnizene, value)
        End Set
    End Property
    ''' <summary>
    ''' Evaluated from the alias expression and not stored. For example, computed 20.10 minus a
    ''' reduction of 5.00 gives 15.10. The name passed to EvaluateAlias must match the property
    ''' name.
    ''' </summary>
    <PersistentAlias("StravneSkVypocitane - StravneSkZnizene"), ShowInGrid(InGrid.Vzdy),
      DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "StravneTuzemske", "Stravné")>
    Public ReadOnly Property StravneTuzemske As Decimal
        Get
            Return CDec(EvaluateAlias("StravneTuzemske"))
        End Get
    End Property

    <ShowInGrid(InGrid.Vzdy),
        DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "ZalohaTuzemska", "Záloha")>
    Public Property ZalohaTuzemska As Decimal
        Get
            Return _zalohaTuzemska
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZalohaTuzemska", _zalohaTuzemska, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Vzdy),
        DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "VydavokVedlaTuzemsky", "Vedľajšie výdavky")>
    Public Property VydavokVedlaTuzemsky As Decimal
        Get
            Return _vydavokVedlaTuzemsky
        End Get
        Set(value As Decimal)
            SetPropertyValue("VydavokVedlaTuzemsky", _vydavokVedlaTuzemsky, value)
        End Set
    End Property
    ''' <summary>
    ''' Domestic balance, for example allowance 15.10 + vehicle 23.16 + fuel 11.40 + expenses 7.00 −
    ''' advances 50.00 = 6.66. ZalohaTuzemska is kept positive, which is why it is subtracted here,
    ''' while the settlement rows carry advances negated.
    ''' </summary>
    <PersistentAlias("StravneTuzemske + NahradaVlastneVozidlo + PhmVlastneVozidlo + VydavokVedlaTuzemsky - ZalohaTuzemska"),
        DXDisplayNameAttribute(GetType(tPrikazSC), "EcoSunDataRes", "dxc", "dxc")>
    Public ReadOnly Property NahladyTuzemske As Decimal
        Get
            Return CDec(EvaluateAlias("NahladyTuzemske"))
        End Get
    End Property
    ''' <summary>
    ''' Rows are matched and looked up by the home codes, so an empty code skips the whole
    ''' recalculation and leaves the existing rows as they are.
    ''' </summary>
    Public Overrides Sub Prepocet()
        If String.IsNullOrEmpty(lDomaciStat) Then Exit Sub
        If String.IsNullOrEmpty(lDomacaMena) Then Exit Sub
        AktualizujPrikaz()
    End Sub
    ''' <summary>
    ''' Order matters. AktualizujVyuctovanie clears all settlement and day rows before anything is
    ''' added; expenses and advances then add their rows; AktualizujSucty runs last so its
    ''' per-currency sums include every row added before it. Calling a later step alone adds onto
    ''' rows left from an earlier run.
    ''' </summary>
    Public Sub AktualizujPrikaz()
        AktualizujVyuctovanie()
        AktualizujVydavky()
        AktualizujZalohy()
        AktualizujSucty()
    End Sub

    ''' <summary>
    ''' Builds one sum row per currency. It sorts the settlement rows by currency code, walks them
    ''' comparing each row with the next, and records a sum entry at the last row of each currency
    ''' group in a temporary array. Nothing is added during the walk, because adding would change
    ''' the collection being indexed.
    ''' </summary>
    Public Sub AktualizujSucty()
        Dim predchVyuct As tVyuctovanieCesty
        Dim dalsVyuct As tVyuctovanieCesty

        ' The sorting is set on the shared collection itself and stays in effect for anything
        ' reading it afterwards.
        Dim xSort As New DevExpress.Xpo.SortingCollection
        xSort.Add(New SortProperty("VyuctovanieMena.KodMeny", DevExpress.Xpo.DB.SortingDirection.Ascending))
        CestaVyuctovanie.Sorting = xSort

        ' VB array bounds are inclusive, so this gives Count+1 slots of 8 columns. Only columns 1
        ' to 7 are filled, and the extra last slot always stays Nothing.
        Dim pole(CestaVyuctovanie.Count(), 7) As Object


        Dim suma As Decimal = 0
        ' Example with rows sorted as CZK 100, EUR 10, EUR 5: at i=0 the next currency differs, so
        ' a CZK entry of 100 is recorded; i=1 carries 10; i=2 is the last row, compares with
        ' itself and records EUR 15.
        For i As Integer = 0 To CestaVyuctovanie.Count - 1
            predchVyuct = CType(CestaVyuctovanie(i), tVyuctovanieCesty)

            ' The last row is compared with itself, which forces the same-currency branch and
            ' closes the final group.
            If i < CestaVyuctovanie.Count - 1 Then
                dalsVyuct = CType(CestaVyuctovanie(i + 1), tVyuctovanieCesty)
            Else
                dalsVyuct = CType(CestaVyuctovanie(i), tVyuctovanieCesty)
            End If


            ' A row without a currency, such as one created with an unknown currency code, ends
            ' the method before the second loop, so no sum rows are added at all.
            If IsNothing(predchVyuct.VyuctovanieMena) Or IsNothing(dalsVyuct.VyuctovanieMena) Then
                Exit Sub
            End If


            If predchVyuct.VyuctovanieMena.KodMeny = dalsVyuct.VyuctovanieMena.KodMeny Then

                suma += predchVyuct.VyuctovanieCiastka
                If i = CestaVyuctovanie.Count - 1 Then
                    pole(i, 1) = "Suma nákladov na SC v mene " & predchVyuct.VyuctovanieMena.KodMeny
                    pole(i, 2) = suma
                    pole(i, 3) = predchVyuct.VyuctovanieMena.KodMeny
                    ' The sum row's code is the group's last source code plus " SUM", so it does
                    ' not match that source row and DoplnRiadokVyuctovania creates a new row.
                    pole(i, 4) = predchVyuct.VyuctovanieKod & " SUM"
                    pole(i, 5) = 0
                    pole(i, 6) = "   "
                    pole(i, 7) = True

                End If
            Else
                ' The currency changes after this row, so the running total including it is
                ' recorded and then reset for the next group.
                suma += predchVyuct.VyuctovanieCiastka
                pole(i, 1) = "Suma nákladov na SC v mene " & predchVyuct.VyuctovanieMena.KodMeny
                pole(i, 2) = suma
                pole(i, 3) = predchVyuct.VyuctovanieMena.KodMeny
                pole(i, 4) = predchVyuct.VyuctovanieKod & " SUM"
                pole(i, 5) = 0
                pole(i, 6) = "   "
                pole(i, 7) = True

                suma = 0

            End If

        Next


        ' The upper bound is evaluated once, before the sum rows added here grow the collection,
        ' so only the entries recorded above are read; the sum rows get quantity 0, a three-space
        ' unit and the sum flag.
        For n As Integer = 0 To CestaVyuctovanie.Count
            If pole(n, 1) IsNot Nothing Then
                DoplnRiadokVyuctovania(pole(n, 1).ToString(), CDec(pole(n, 2)), pole(n, 3).ToString(), pole(n, 4).ToString(), CDec(pole(n, 5)), pole(n, 6).ToString(), CBool(pole(n, 7)))
            End If
        Next

    End Sub
    ''' <summary>
    ''' Adds up side expenses in the home currency into VydavokVedlaTuzemsky and one VYDAVKYSK row.
    ''' Each foreign expense goes in under VYDAVKY plus its currency code, so expenses in the same
    ''' foreign currency merge into one row. Example with EUR as home: EUR 3, EUR 4 and CZK 100 give
    ''' 7 on VYDAVKYSK and 100 on VYDAVKYCZK.
    ''' </summary>
    Public Sub AktualizujVydavky()
        Dim vydavok As tVedlajsieVydavky
        Dim sumaVydavok As Decimal = 0
        For Each vydavok In VydavokCesta
            ' Each expense's currency is read without a null check, so every expense needs a
            ' currency.
            If vydavok.VydavokMena.KodMeny = Me.lDomacaMena Then
                sumaVydavok += vydavok.VydavokVyska
            Else
                DoplnRiadokVyuctovania("Vedľajšie výdavky v mene " & vydavok.VydavokMena.KodMeny, vydavok.VydavokVyska, vydavok.VydavokMena.KodMeny, "VYDAVKY" & vydavok.VydavokMena.KodMeny)
            End If
        Next
        Me.VydavokVedlaTuzemsky = sumaVydavok
        ' A zero domestic total adds no row, but the property is still set to zero.
        If Me.VydavokVedlaTuzemsky <> 0 Then
            DoplnRiadokVyuctovania("Vedľajšie výdavky v tuzemsku", sumaVydavok, Me.lDomacaMena, "VYDAVKYSK")
        End If
    End Sub
    ''' <summary>
    ''' Works like AktualizujVydavky for advances, but the rows carry the negated amount so the
    ''' per-currency sums in AktualizujSucty subtract advances, while ZalohaTuzemska keeps the
    ''' positive total. Example: EUR 50 of advances gives ZalohaTuzemska 50 and a ZALOHYSK row of
    ''' -50.
    ''' </summary>
    Public Sub AktualizujZalohy()
        Dim zaloha As tZalohaSC
        Dim sumaZaloha As Decimal = 0
        For Each zaloha In ZalohaSC
            If zaloha.ZalohaMena.KodMeny = Me.lDomacaMena Then
                sumaZaloha += zaloha.ZalohaCiastka
            Else
                DoplnRiadokVyuctovania("Vyplatené zálohy na SC v mene " & zaloha.ZalohaMena.KodMeny, zaloha.ZalohaCiastka * -1, zaloha.ZalohaMena.KodMeny, "ZALOHY" & zaloha.ZalohaMena.KodMeny)
            End If
        Next
        Me.ZalohaTuzemska = sumaZaloha
        If Me.ZalohaTuzemska <> 0 Then
            DoplnRiadokVyuctovania("Vyplatené zálohy na SC v tuzemskej mene", sumaZaloha * -1, Me.lDomacaMena, "ZALOHYSK")
        End If
    End Sub
    ''' <summary>
    ''' Deletes every settlement row and day row of this order so that the additive
    ''' DoplnRiadokVyuctovania and the day-row writers start from nothing. Vehicle costs are
    ''' computed before allowances.
    ''' </summary>
    Public Sub AktualizujVyuctovanie()
        Dim vycSC As XPCollectionSun = Me.CestaVyuctovanie
        vycSC.Session.Delete(vycSC)
        Dim den As XPCollectionSun = DniZahranicna
        den.Session.Delete(den)
        PrepocetKilometrov()
        PrepocetStravnehoNaSluzovnejCeste()
    End Sub
    ''' <summary>
    ''' For each trip segment, looks up the newest compensation rate for the vehicle type and the
    ''' newest price for its fuel, both valid on the departure date. The per-segment results are
    ''' stored on the segment, and the totals go into up to three settlement rows with kilometre
    ''' quantities.
    ''' </summary>
    Public Sub PrepocetKilometrov()
        Dim VozNahraduSpolu As Decimal = 0
        Dim PhmMesto As Decimal = 0
        Dim PhmMimoMesta As Decimal = 0
        Dim KmMimoMesta As Decimal = 0
        Dim KmMesto As Decimal = 0
        Dim KmSpolu As Decimal = 0
        For Each vozTuzemsko As tSluzobnaCesta In SluzobnaCesta
            ' Segments without a vehicle, and segments with a service vehicle or a vehicle not
            ' flagged for compensation, set the parent order's values to zero; only the second
            ' case also zeroes the segment's own values.
            If vozTuzemsko.SCVozidlo IsNot Nothing Then
                If vozTuzemsko.SCVozidlo.VozidloSluzobne = False And vozTuzemsko.SCVozidlo.VozidloNahradaPocitat = True Then
                    ' VozidloDruh and VozidloPalivo must be set, because their Oid is read
                    ' directly.
                    Dim vozDruh As Guid = vozTuzemsko.SCVozidlo.VozidloDruh.Oid
                    Dim vozPalivo As Guid = vozTuzemsko.SCVozidlo.VozidloPalivo.Oid
                    ' Both lookups sort by valid-from date descending, so item 0 is the newest
                    ' rate that is not later than the departure day.
                    Dim VozidloNahrada As New XPCollectionSun(Of tNahradaVozidlo)(Uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("NahradaDruh.Oid = ? AND NahradaPlatiOd <= ?", vozDruh, vozTuzemsko.SCOdchod.Date), New SortProperty("NahradaPlatiOd", DevExpress.Xpo.DB.SortingDirection.Descending))
                    Dim VozidloPaliva As New XPCollectionSun(Of tCenaPaliva)(Uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("PalivoDruh.Oid = ? AND PalivoCenaPlatiOd <= ?", vozPalivo, vozTuzemsko.SCOdchod.Date), New SortProperty("PalivoCenaPlatiOd", DevExpress.Xpo.DB.SortingDirection.Descending))
                    ' Without a matching rate, the segment's kilometres are left out of KmSpolu,
                    ' while fuel kilometres below are still counted if a fuel price exists.
                    If VozidloNahrada.Count > 0 Then
                        ' The rate applies to the whole distance, town kilometres included.
                        ' Example: 120 km at 0.193 gives 23.16.
                        vozTuzemsko.SCNahradaVlastneVozidlo = Math.Round(vozTuzemsko.SCPocetKM * VozidloNahrada(0).NahradaVyska, 2, MidpointRounding.AwayFromZero)
                        VozNahraduSpolu += vozTuzemsko.SCNahradaVlastneVozidlo
                        KmSpolu += vozTuzemsko.SCPocetKM
                    End If
                    ' Town and out-of-town kilometres are priced with different consumption
                    ' figures, and each part is rounded to cents before summing. Example: 120 km
                    ' with 20 in town, 8 and 6 l/100 km, price 1.50: town 1.6 l = 2.40, outside 6
                    ' l = 9.00, segment total 11.40.
                    If VozidloPaliva.Count > 0 Then
                        Dim KmMestoSC As Decimal = vozTuzemsko.SCPocetKMMesto
                        ' The out-of-town distance is what remains after the town kilometres, so a
                        ' town figure above SCPocetKM yields a negative remainder.
                        Dim KmMimoMestaSC As Decimal = vozTuzemsko.SCPocetKM - KmMestoSC
                        KmMesto += KmMestoSC
                        KmMimoMesta += KmMimoMestaSC
                        Dim PostieneMesto As Decimal = (KmMestoSC / 100) * vozTuzemsko.SCVozidlo.VozidloSpotrebaMesto
                        Dim PostieneMimoMesta As Decimal = (KmMimoMestaSC / 100) * vozTuzemsko.SCVozidlo.VozidloSpotrebaPriemer
                        PhmMesto += Math.Round(PostieneMesto * VozidloPaliva(0).PalivoCenaVyska, 2, MidpointRounding.AwayFromZero)
                        PhmMimoMesta += Math.Round(PostieneMimoMesta * VozidloPaliva(0).PalivoCenaVyska, 2, MidpointRounding.AwayFromZero)
                        vozTuzemsko.SCPhmVlastneVozidlo = Math.Round(PostieneMesto * VozidloPaliva(0).PalivoCenaVyska, 2, MidpointRounding.AwayFromZero) + Math.Round(PostieneMimoMesta * VozidloPaliva(0).PalivoCenaVyska, 2, MidpointRounding.AwayFromZero)
                    End If



                Else
                    vozTuzemsko.SCPhmVlastneVozidlo = 0
                    vozTuzemsko.SCNahradaVlastneVozidlo = 0
                    vozTuzemsko.Prikaz.NahradaVlastneVozidlo = 0
                    vozTuzemsko.Prikaz.PhmVlastneVozidlo = 0
                End If

            Else
                vozTuzemsko.Prikaz.NahradaVlastneVozidlo = 0
                vozTuzemsko.Prikaz.PhmVlastneVozidlo = 0
            End If
        Next
        ' Rows are added only for positive totals. Codes VLASTNE VOZIDLO 1 to 3 keep the three
        ' parts apart, and the kilometre totals go in as the quantity with unit km.
        If VozNahraduSpolu > 0 Then
            DoplnRiadokVyuctovania("Náhrada za použitie vlastného vozidla na SC", VozNahraduSpolu, lDomacaMena, "VLASTNE VOZIDLO 1", KmSpolu, "km")
            Me.NahradaVlastneVozidlo = VozNahraduSpolu
        Else
            Me.NahradaVlastneVozidlo = 0
        End If

        If PhmMesto > 0 Then
            DoplnRiadokVyuctovania("Náhrada za PHM v meste vlastným vozidlom na SC", PhmMesto, lDomacaMena, "VLASTNE VOZIDLO 2", KmMesto, "km")

        End If

        If PhmMimoMesta > 0 Then
            DoplnRiadokVyuctovania("Náhrada za PHM mimo mesta vlastným vozidlom na SC", PhmMimoMesta, lDomacaMena, "VLASTNE VOZIDLO 3", KmMimoMesta, "km")
        End If

        ' PhmVlastneVozidlo gets the sum of both rounded parts, which equals the two fuel rows
        ' together.
        If PhmMesto > 0 Or PhmMimoMesta > 0 Then
            Me.PhmVlastneVozidlo = PhmMesto + PhmMimoMesta
        Else
            Me.PhmVlastneVozidlo = 0
        End If
    End Sub
    ''' <summary>
    ''' Splits one domestic stretch into days and records an allowance per day. The case is chosen
    ''' by whole 24-hour periods (Int of TotalDays), not by calendar days. Hours on the first and
    ''' last day use only the Hour component, ignoring minutes.
    ''' </summary>
    Private Sub PrepocetStravnehoNaSluzovnejCesteTuzemske(ByVal startCesty As DateTime, ByVal koniecCesty As DateTime)
        Dim dlzkaSluzobnaCesta As Decimal = 0
        Dim datumDna As Date
        dlzkaSluzobnaCesta = Int(CDec((koniecCesty - startCesty).TotalDays))
        ' Item 0 of both lookups is used below, so a state with the home code and a currency with
        ' the home code must both exist.
        Dim tuzStat As New XPCollectionSun(Of tStat)(Uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("Skratka2 = ?", Me.lDomaciStat))
        Dim tuzMena As New XPCollectionSun(Of tMena)(Uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("KodMeny = ?", Me.lDomacaMena))
        Select Case dlzkaSluzobnaCesta
            ' Under 24 hours, the fractional total hours select the rate. For example, 07:30 to
            ' 17:00 gives 9.5 hours, recorded on the start date.
            Case 0 'jeden den
                Dim pocetHodin As Decimal = CDec((koniecCesty - startCesty).TotalHours)
                StravneSkVypocitane = Math.Round(Me.VyhladajStravneTuzemske(startCesty, pocetHodin), 2, MidpointRounding.AwayFromZero)
                ZapisRiadkuTuzemskaStrava(Me, startCesty.Date, pocetHodin, Me.StravneSkVypocitane, tuzStat(0), tuzMena(0))
            Case 1
                ' Example: Mon 15:00 to Tue 18:00 is 1.125 days, so this case applies. Monday
                ' counts 24 - 15 = 9 hours and Tuesday 18 hours, and each is looked up and rounded
                ' separately.
                Dim pocetHodinCestaZacat As Decimal = 24 - startCesty.Hour
                Dim pocetHodinCestaSkoncit As Decimal = koniecCesty.Hour

                Dim istraveny As Decimal = Math.Round(Me.VyhladajStravneTuzemske(startCesty, pocetHodinCestaZacat), 2, MidpointRounding.AwayFromZero)
                Dim konstraveny As Decimal = Math.Round(Me.VyhladajStravneTuzemske(koniecCesty, pocetHodinCestaSkoncit), 2, MidpointRounding.AwayFromZero)
                StravneSkVypocitane = istraveny + konstraveny
                ZapisRiadkuTuzemskaStrava(Me, startCesty.Date, pocetHodinCestaZacat, istraveny, tuzStat(0), tuzMena(0))
                ZapisRiadkuTuzemskaStrava(Me, koniecCesty.Date, pocetHodinCestaSkoncit, konstraveny, tuzStat(0), tuzMena(0))

            Case Else
                ' Example: Mon 06:00 to Thu 20:00 is 3.58 days, so Int gives 3. Monday gets 18
                ' hours, the loop adds Tuesday and Wednesday at 24 hours, and Thursday gets 20
                ' hours. Here the day amounts are not rounded one by one; only the total is.
                Dim pocetHodinDalsieDni As Decimal = 24 - startCesty.Hour

                Dim istraveny As Decimal = Me.VyhladajStravneTuzemske(startCesty, pocetHodinDalsieDni)
                ZapisRiadkuTuzemskaStrava(Me, startCesty.Date, pocetHodinDalsieDni, istraveny, tuzStat(0), tuzMena(0))

                Dim pocetHodinCestaSkoncit As Decimal = koniecCesty.Hour

                Dim konstraveny As Decimal = Me.VyhladajStravneTuzemske(koniecCesty, pocetHodinCestaSkoncit)
                Dim pocetPlnychDni As Decimal = dlzkaSluzobnaCesta - 1
                Dim stravneVDnochCesty As Decimal = 0
                Dim stravneDni As Decimal = 0
                For I As Decimal = 1 To pocetPlnychDni
                    datumDna = startCesty.AddDays(I)
                    stravneDni = Me.VyhladajStravneTuzemske(datumDna, 24)
                    ZapisRiadkuTuzemskaStrava(Me, datumDna.Date, 24, stravneDni, tuzStat(0), tuzMena(0))
                    stravneVDnochCesty += stravneDni
                    stravneDni = 0
                Next
                ZapisRiadkuTuzemskaStrava(Me, koniecCesty.Date, pocetHodinCestaSkoncit, konstraveny, tuzStat(0), tuzMena(0))
                StravneSkVypocitane = Math.Round(istraveny + konstraveny + stravneVDnochCesty, 2, MidpointRounding.AwayFromZero)
        End Select
        ' The settlement row is skipped when full board was provided, but the computed value and
        ' the day rows remain. Each call adds into the single STRAVNE TUZEMSKE row, while
        ' StravneSkVypocitane holds only the current call's total.
        If StravneSkVypocitane <> 0 And Not Me.PrikazStravovanieCele Then
            DoplnRiadokVyuctovania("Vypočítané tuzemské stravné", StravneSkVypocitane, lDomacaMena, "STRAVNE TUZEMSKE")
        End If

    End Sub
    ''' <summary>
    ''' The order type's code selects the allowance path. For TUZ, the trip from the earliest
    ''' departure to the last arrival is one domestic stretch. Otherwise the segments are cut into
    ''' stretches per country: domestic stretches are priced at once, and foreign ones are written
    ''' as day rows with a percentage and priced in the second half of this method.
    ''' </summary>
    Public Sub PrepocetStravnehoNaSluzovnejCeste()
        ' Start begins at MaxValue so any departure is earlier, and end begins at MinValue so the
        ' check after the loop can tell whether any arrival was seen.
        Dim startCesty As Date = Date.MaxValue
        Dim koniecCesty As Date = Date.MinValue
        ' If no type with that Oid is found, nothing is computed.
        Dim typSC As New XPCollectionSun(Of tTypSC)(Uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", PrikazTyp))
        If typSC.Count > 0 Then
            If typSC(0).TypSCKod = "TUZ" Then
                Dim sortSC As New DevExpress.Xpo.SortingCollection
                sortSC.Add(New SortProperty(tSluzobnaCesta.Fields.SCOdchod.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
                ' Sorting by departure makes the last segment in the loop supply the arrival used
                ' as the end.
                SluzobnaCesta.Sorting = sortSC
                For Each sc As tSluzobnaCesta In SluzobnaCesta
                    If startCesty.Date > sc.SCOdchod.Date Then
                        startCesty = sc.SCOdchod
                    End If
                    koniecCesty = sc.SCPrichod
                Next
                ' With no segments the end stays at MinValue, so no domestic allowance is
                ' computed.
                If startCesty > Date.MinValue And koniecCesty > Date.MinValue Then
                    PrepocetStravnehoNaSluzovnejCesteTuzemske(startCesty, koniecCesty)
                End If
            Else
                Dim comboStat As Boolean

                ' tuzStat holds the country of the stretch being collected; it starts as the home
                ' state and is replaced each time a stretch closes.
                Dim tuzStat As New XPCollectionSun(Of tStat)(Uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("Skratka2 = ?", Me.lDomaciStat))
                comboStat = True

                Dim sortSC As New DevExpress.Xpo.SortingCollection
                sortSC.Add(New SortProperty("SCOdchod", DevExpress.Xpo.DB.SortingDirection.Ascending))
                SluzobnaCesta.Sorting = sortSC
                For i As Integer = 0 To SluzobnaCesta.Count - 1
                    Dim predchSC As tSluzobnaCesta = CType(SluzobnaCesta(i), tSluzobnaCesta)
                    Dim dalsSC As tSluzobnaCesta
                    If i < SluzobnaCesta.Count - 1 Then
                        dalsSC = CType(SluzobnaCesta(i + 1), tSluzobnaCesta)
                    Else
                        dalsSC = CType(SluzobnaCesta(i), tSluzobnaCesta)
                    End If

                    ' Start and end widen by calendar date only, and AddSeconds with the negated
                    ' Second drops the seconds part of the stored time.
                    If startCesty.Date > predchSC.SCOdchod.Date Then
                        startCesty = predchSC.SCOdchod.AddSeconds(predchSC.SCOdchod.Second * -1)
                    End If
                    If koniecCesty.Date < predchSC.SCPrichod.Date Then
                        koniecCesty = predchSC.SCPrichod.AddSeconds(predchSC.SCPrichod.Second * -1)
                    End If
                    ' A home stretch closes when this segment's departure country differs from the
                    ' next segment's arrival country. It is priced as domestic, the next stretch
                    ' takes the next segment's departure country and starts where this one ended,
                    ' and the end resets to MinValue so the next segment sets it.
                    If tuzStat(0).Skratka2 = Me.lDomaciStat And predchSC.SCStatOd.Skratka2 <> dalsSC.SCStatDo.Skratka2 Then
                        PrepocetStravnehoNaSluzovnejCesteTuzemske(startCesty, koniecCesty)
                        tuzStat = Nothing
                        tuzStat = New XPCollectionSun(Of tStat)(Uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("Skratka2 = ?", dalsSC.SCStatOd.Skratka2))
                        startCesty = koniecCesty.AddSeconds(koniecCesty.Second * -1)
                        koniecCesty = Date.MinValue
                    ElseIf i = SluzobnaCesta.Count - 1 Then
                        If predchSC.SCStatDo.Skratka2 = Me.lDomaciStat Then
                            PrepocetStravnehoNaSluzovnejCesteTuzemske(startCesty, koniecCesty)
                        Else
                            ZapisatRiadokDni(predchSC.Prikaz, startCesty, koniecCesty, predchSC.SCStatDo)
                        End If
                    ElseIf tuzStat(0).Skratka2 <> Me.lDomaciStat And predchSC.SCStatOd.Skratka2 <> dalsSC.SCStatDo.Skratka2 Then
                        ' A foreign stretch closes under the same country test, but it writes
                        ' unpriced day rows for this segment's arrival country instead of pricing
                        ' them.
                        ZapisatRiadokDni(predchSC.Prikaz, startCesty, koniecCesty, predchSC.SCStatDo)
                        tuzStat = Nothing
                        tuzStat = New XPCollectionSun(Of tStat)(Uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("Skratka2 = ?", dalsSC.SCStatOd.Skratka2))
                        startCesty = koniecCesty.AddSeconds(koniecCesty.Second * -1)
                        koniecCesty = Date.MinValue

                    End If
                Next


                ' Second pass over all day rows, domestic ones included. Rows are sorted by date
                ' and, within a date, longest stay first, so the limits below keep the longest
                ' rows.
                Dim sortZahr As New DevExpress.Xpo.SortingCollection
                sortZahr.Add(New SortProperty(tDniZahranicnaSC.Fields.Datum.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
                sortZahr.Add(New SortProperty(tDniZahranicnaSC.Fields.Hodin.PropertyName, DevExpress.Xpo.DB.SortingDirection.Descending))
                DniZahranicna.Sorting = sortZahr
                ' Nothing for a Date is MinValue, so if the collection is empty here the loop's
                ' first check takes the first row's date.
                Dim datumSC As Date = Nothing
                If DniZahranicna.Count > 0 Then
                    datumSC = CDate(DniZahranicna(0).Datum)
                End If
                Dim sumHodin As Decimal = 0
                Dim pocet As Integer = 0
                Dim pocetnaT As Integer = 0
                For Each sc As tDniZahranicnaSC In DniZahranicna
                    If datumSC = Date.MinValue Then
                        datumSC = sc.Datum
                    End If

                    ' A new date resets all per-date counters.
                    If datumSC <> sc.Datum Then
                        datumSC = sc.Datum
                        pocet = 0
                        sumHodin = 0
                        pocetnaT = 0
                    End If
                    sumHodin += sc.Hodin
                    pocetnaT += 1
                    ' At most two rows per date are considered, and domestic rows count toward
                    ' that limit.
                    If pocetnaT > 2 Then
                        Continue For
                    End If

                    ' Per date, a row over 12 hours counts 2 and a row of up to 12 hours counts 1;
                    ' once the count reaches 2, no more rows are priced. Example: AT 14 h, then DE
                    ' 10 h on one date: AT is priced, the count becomes 2, and DE is skipped.
                    If pocet >= 2 Then
                        Continue For
                    End If

                    ' Home-country rows already carry their amount from ZapisRiadkuTuzemskaStrava
                    ' and are not repriced.
                    If sc.Stat.Skratka2 <> Me.lDomaciStat Then
                        If sc.Hodin <= 12 Then
                            pocet += 1
                        ElseIf sc.Hodin > 12 Then
                            pocet += 2
                        End If
                        ' Three spaces remain as the currency code when no rate is found;
                        ' otherwise the lookup overwrites it with the rate's currency.
                        Dim SC_Mena As String = "   "
                        ' The daily rate is scaled by the row's percentage, for example 45 at 50
                        ' percent gives 22.50.
                        sc.DennaDavka = Math.Round(Me.VyhladajStravneZahranicie(sc.Datum, sc.Stat, SC_Mena) / 100 * sc.PercentoDennej, 2, MidpointRounding.AwayFromZero)
                        Dim zahrMena As tMena = Uow.FindObject(Of tMena)(DevExpress.Data.Filtering.CriteriaOperator.Parse("[KodMeny] = ?", SC_Mena))
                        sc.Mena = zahrMena
                        If sc.DennaDavka <> 0 Then
                            ' One settlement row per currency, coded ZAHRSTRAVA plus the currency
                            ' code, merged across all days and countries that use that currency.
                            DoplnRiadokVyuctovania("Stravné v zahraničí " & SC_Mena, sc.DennaDavka, SC_Mena, "ZAHRSTRAVA" & SC_Mena)

                        End If

                    End If
                Next

            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes unpriced day rows for a foreign stretch with a percentage instead of an amount: 12
    ''' hours or more gives 100, fewer gives 50, and a day with zero hours gets no row. Days are
    ''' split as in the domestic method, by whole 24-hour periods and the Hour component.
    ''' </summary>
    Public Sub ZapisatRiadokDni(ByVal prikaz As tPrikazSC, ByVal casod As DateTime, ByVal casdo As DateTime, ByVal stat As tStat)
        Dim dlzkaSluzobnaCesta As Decimal = 0
        Dim datumDna As Date
        dlzkaSluzobnaCesta = Int(CDec((casdo - casod).TotalDays))
        Select Case dlzkaSluzobnaCesta
            Case 0 'jeden den
                Dim pocetHodin As Decimal = CDec((casdo - casod).TotalHours)
                If pocetHodin > 0 Then
                    ZapisRiadku(prikaz, casod, pocetHodin, stat, CDec(IIf(pocetHodin >= 12, 100, 50)))
                End If

            Case 1
                ' Example: Mon 14:00 to Tue 16:00 gives Monday 10 hours at 50 and Tuesday 16 hours
                ' at 100.
                Dim pocetHodinCestaZacat As Decimal = 24 - casod.Hour
                If pocetHodinCestaZacat > 0 Then
                    ZapisRiadku(prikaz, casod, pocetHodinCestaZacat, stat, CDec(IIf(pocetHodinCestaZacat >= 12, 100, 50)))
                End If

                Dim pocetHodinCestaSkoncit As Decimal = casdo.Hour
                If pocetHodinCestaSkoncit > 0 Then
                    ZapisRiadku(prikaz, casdo, pocetHodinCestaSkoncit, stat, CDec(IIf(pocetHodinCestaSkoncit >= 12, 100, 50)))
                End If

            Case Else
                Dim pocetHodinDalsieDni As Decimal = 24 - casod.Hour
                If pocetHodinDalsieDni > 0 Then
                    ZapisRiadku(prikaz, casod, pocetHodinDalsieDni, stat, CDec(IIf(pocetHodinDalsieDni >= 12, 100, 50)))
                End If

                ' Full days run from the day after the start and stop at the end date, so the end
                ' day is never written as a full day. Example: Mon 22:00 to Thu 03:00 is 3
                ' periods: Monday 2 h at 50, Tuesday and Wednesday 24 h at 100, the loop exits at
                ' Thursday, and Thursday gets 3 h at 50.
                Dim pocetPlnychDni As Decimal = dlzkaSluzobnaCesta - 1
                For I As Decimal = 0 To pocetPlnychDni
                    datumDna = casod.AddDays(I + 1)
                    If datumDna.Date = casdo.Date Then
                        Exit For
                    Else
                        ZapisRiadku(prikaz, datumDna, 24, stat, 100)
                    End If
                Next

                Dim pocetHodinCestaSkoncit As Decimal = casdo.Hour
                If pocetHodinCestaSkoncit > 0 Then
                    ZapisRiadku(prikaz, casdo, pocetHodinCestaSkoncit, stat, CDec(IIf(pocetHodinCestaSkoncit >= 12, 100, 50)))
                End If


        End Select
    End Sub
    ''' <summary>
    ''' Creates and saves one day row with a final amount in the given currency. PercentoDennej is
    ''' not set; the second pass in PrepocetStravnehoNaSluzovnejCeste skips these rows by their home
    ''' country.
    ''' </summary>
    Public Sub ZapisRiadkuTuzemskaStrava(ByVal prikaz As tPrikazSC, ByVal datum As DateTime, ByVal hodin As Decimal,
                                         ByVal dennestravne As Decimal, ByVal stat As tStat, ByVal nasaMena As tMena)
        Dim RiadokDniZahranicnaSC As tDniZahranicnaSC = New tDniZahranicnaSC(Me.Uow)

        RiadokDniZahranicnaSC.Prikaz = prikaz
        RiadokDniZahranicnaSC.Datum = datum.Date
        RiadokDniZahranicnaSC.Hodin = hodin
        RiadokDniZahranicnaSC.Stat = stat

        RiadokDniZahranicnaSC.Mena = nasaMena
        RiadokDniZahranicnaSC.DennaDavka = dennestravne
        RiadokDniZahranicnaSC.Save()

    End Sub
    ''' <summary>
    ''' Creates and saves a day row with no amount or currency. The second pass of
    ''' PrepocetStravnehoNaSluzovnejCeste fills DennaDavka and Mena later, so these rows must exist
    ''' before that pass runs.
    ''' </summary>
    Public Sub ZapisRiadku(ByVal prikaz As tPrikazSC, ByVal datum As DateTime, ByVal hodin As Decimal, ByVal stat As tStat, Optional ByVal percento As Decimal = 100)
        Dim RiadokDniZahranicnaSC As tDniZahranicnaSC = New tDniZahranicnaSC(Me.Uow)

        RiadokDniZahranicnaSC.Prikaz = prikaz
        RiadokDniZahranicnaSC.Datum = datum.Date
        RiadokDniZahranicnaSC.Hodin = hodin
        RiadokDniZahranicnaSC.Stat = stat
        RiadokDniZahranicnaSC.PercentoDennej = percento
        RiadokDniZahranicnaSC.Save()
    End Sub
    ''' <summary>
    ''' Looks among rows valid on or before the date for a band whose bounds contain the hours, both
    ''' ends inclusive, newest first. It returns 0 when no band matches, for example for hours below
    ''' the lowest band.
    ''' </summary>
    Public Function VyhladajStravneTuzemske(ByVal datum As Date, ByVal hodin As Decimal) As Decimal
        Dim stravaSk As New XPCollectionSun(Of tStravaSk)(Uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("StravaDatumOd <= ? AND StravaCasOd <= ? AND StravaCasDo >= ?", datum.Date, hodin, hodin), New SortProperty("StravaDatumOd", DevExpress.Xpo.DB.SortingDirection.Descending))
        Dim stravne As Decimal = 0
        If stravaSk.Count > 0 Then
            stravne = stravaSk(0).StravaVyska
        End If

        Return stravne
    End Function
    ''' <summary>
    ''' Returns the newest rate for the state that is valid on the date and writes that rate's
    ''' currency code into lMena. With no match it returns 0 and leaves lMena as the caller set it.
    ''' </summary>
    Public Function VyhladajStravneZahranicie(ByVal datum As Date, ByVal stat As tStat, ByRef lMena As String) As Decimal
        Dim stravaSk As New XPCollectionSun(Of tStravaZahranicie)(Uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("StravneZahrDatumOd <= ? AND StravneStat = ?", datum.Date, stat), New SortProperty("StravneZahrDatumOd", DevExpress.Xpo.DB.SortingDirection.Descending))
        Dim stravne As Decimal = 0
        If stravaSk.Count > 0 Then
            stravne = stravaSk(0).StravneZahrVyska
            lMena = stravaSk(0).StravneMena.KodMeny
        End If
        Return stravne
    End Function

    ''' <summary>
    ''' Adds an amount to the settlement row with the given code, or creates that row. On an
    ''' existing row only the amount changes, so the description, currency, quantity and unit come
    ''' from the first call. Calls that omit the code all share the single-space code.
    ''' </summary>
    Public Sub DoplnRiadokVyuctovania(ByVal lPopis As String, ByVal lHodnota As Decimal, ByVal lMena As String,
                                      Optional ByVal lKodVyuct As String = " ", Optional ByVal lMnozstvo As Decimal = 0,
                                      Optional ByVal lMJ As String = "   ", Optional ByVal lsumaRiadok As Boolean = False)
        Dim vyuctSC As XPCollectionSun = CestaVyuctovanie
        ' The filter narrows the shared collection to this code and is cleared at the end; if left
        ' in place it would hide other rows from later loops such as the one in AktualizujSucty.
        vyuctSC.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse("VyuctovanieKod = ?", lKodVyuct)
        Dim riadokVyuctovania As tVyuctovanieCesty
        If vyuctSC.Count > 0 Then
            riadokVyuctovania = CType(vyuctSC(0), tVyuctovanieCesty)
            riadokVyuctovania.VyuctovanieCiastka += lHodnota
        Else
            riadokVyuctovania = New tVyuctovanieCesty(CType(Me.Session, UnitOfWorkEcoSun))
            riadokVyuctovania.VyuctovanieKod = lKodVyuct
            riadokVyuctovania.VyuctovaniePopis = lPopis
            riadokVyuctovania.VyuctovanieCiastka = lHodnota
            riadokVyuctovania.SumaRiadok = lsumaRiadok
            ' If no currency has this code, the row is created without one, which later makes
            ' AktualizujSucty stop early.
            Dim vyuctMena As tMena = Uow.FindObject(Of tMena)(DevExpress.Data.Filtering.CriteriaOperator.Parse("[KodMeny] = ?", lMena))
            If vyuctMena IsNot Nothing Then
                riadokVyuctovania.VyuctovanieMena = vyuctMena
            End If
            riadokVyuctovania.VyuctovanieMnozstvo = lMnozstvo
            riadokVyuctovania.VyuctovanieMJ = lMJ
            ' Adding the row to the association collection links it to this order.
            vyuctSC.Add(riadokVyuctovania)
        End If
        vyuctSC.Filter = Nothing
    End Sub

    ''' <summary>
    ''' Aggregated marks the children as owned by this order, so XPO deletes them together with it.
    ''' </summary>
    <Association("prikaz-zaloha", GetType(tZalohaSC)), Aggregated()>
    Public Overridable ReadOnly Property ZalohaSC() As XPCollectionSun
        Get
            Return CType(GetCollection("ZalohaSC"), XPCollectionSun)
        End Get
    End Property
    <Association("prikaz-spolucestujuci", GetType(tSpolucestujuci)), Aggregated()>
    Public Overridable ReadOnly Property Spolucestujuci() As XPCollectionSun
        Get
            Return CType(GetCollection("Spolucestujuci"), XPCollectionSun)
        End Get
    End Property

    <Association("prikaz-vydavky", GetType(tVedlajsieVydavky)), Aggregated()>
    Public Overridable ReadOnly Property VydavokCesta() As XPCollectionSun
        Get
            Return CType(GetCollection("VydavokCesta"), XPCollectionSun)
        End Get
    End Property
    <Association("prikaz-cesta", GetType(tSluzobnaCesta)), Aggregated()>
    Public Overridable ReadOnly Property SluzobnaCesta() As XPCollectionSun
        Get
            Return CType(GetCollection("SluzobnaCesta"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Settlement rows. DoplnRiadokVyuctovania and AktualizujSucty set a filter and sorting
    ''' directly on this shared collection.
    ''' </summary>
    <Association("vyuctovanie-prikaz", GetType(tVyuctovanieCesty)), Aggregated()>
    Public Overridable ReadOnly Property CestaVyuctovanie() As XPCollectionSun
        Get
            Return CType(GetCollection("CestaVyuctovanie"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Day rows written by ZapisRiadku and ZapisRiadkuTuzemskaStrava and priced in
    ''' PrepocetStravnehoNaSluzovnejCeste.
    ''' </summary>
    <Association("prikaz-dnizahranicna", GetType(tDniZahranicnaSC)), Aggregated()>
    Public Overridable ReadOnly Property DniZahranicna() As XPCollectionSun
        Get
            Return CType(GetCollection("DniZahranicna"), XPCollectionSun)
        End Get
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return ""
        End Get
    End Property

#Region "FieldsClass"
    ''' <summary>
    ''' Created on first use and then shared by all callers.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared Shadows ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    ''' <summary>
    ''' Builds criteria operands by property path. Reference properties return the referenced type's
    ''' field class so paths can chain, for example Fields.PrikazTyp yields operands prefixed with
    ''' PrikazTyp.
    ''' </summary>
    Public Class FieldsClass : Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' Without a prefix, names resolve from this type as the root.
        ''' </summary>
        Public Sub New()

        End Sub
        ''' <summary>
        ''' The given name becomes the prefix that GetNestedName puts in front of nested property
        ''' names.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' Only some members expose their name as a constant; the others repeat the name inline,
        ''' and that string must match the property name.
        ''' </summary>
        Public Const lDomacaMenaFieldName As String = "lDomacaMena"
        Public ReadOnly Property lDomacaMena() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(lDomacaMenaFieldName))
            End Get
        End Property
        Public Const lDomaciStatFieldName As String = "lDomaciStat"
        Public ReadOnly Property lDomaciStat() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(lDomaciStatFieldName))
            End Get
        End Property
        Public ReadOnly Property PrikazTyp() As tTypSC.FieldsClass
            Get
                Return New tTypSC.FieldsClass(GetNestedName("PrikazTyp"))
            End Get
        End Property
        Public ReadOnly Property PrikazCislo() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazCislo"))
            End Get
        End Property
        Public ReadOnly Property PrikazZamestnanec() As tKmen.FieldsClass
            Get
                Return New tKmen.FieldsClass(GetNestedName("PrikazZamestnanec"))
            End Get
        End Property

        Public ReadOnly Property PrikazZaciatok() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazZaciatok"))
            End Get
        End Property

        Public ReadOnly Property PrikazZaciatokMiesto() As tMesto.FieldsClass
            Get
                Return New tMesto.FieldsClass(GetNestedName("PrikazZaciatokMiesto"))
            End Get
        End Property
        Public Const CielCestyFieldName As String = "CielCesty"
        Public ReadOnly Property CielCesty() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CielCestyFieldName))
            End Get
        End Property

        Public ReadOnly Property PrikazKoniecMiesto() As tMesto.FieldsClass
            Get
                Return New tMesto.FieldsClass(GetNestedName("PrikazKoniecMiesto"))
            End Get
        End Property
        Public ReadOnly Property PrikazKoniec() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazKoniec"))
            End Get
        End Property
        Public ReadOnly Property PrikazUcel() As tUcelSC.FieldsClass
            Get
                Return New tUcelSC.FieldsClass(GetNestedName("PrikazUcel"))
            End Get
        End Property
        Public ReadOnly Property PrikazStravne() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazStravne"))
            End Get
        End Property
        Public ReadOnly Property PrikazStravovanieCele() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazStravovanieCele"))
            End Get
        End Property
        Public ReadOnly Property PrikazStravovanieCiastocne() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazStravovanieCiastocne"))
            End Get
        End Property
        Public ReadOnly Property PrikazUbytovanie() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazUbytovanie"))
            End Get
        End Property
        Public ReadOnly Property PrikazCestovne() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazCestovne"))
            End Get
        End Property
        Public ReadOnly Property PrikazVreckove() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazVreckove"))
            End Get
        End Property
        Public ReadOnly Property PrikazPoistenie() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazPoistenie"))
            End Get
        End Property
        Public ReadOnly Property PrikazVedlajsie() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazVedlajsie"))
            End Get
        End Property
        Public ReadOnly Property PrikazVydanie() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazVydanie"))
            End Get
        End Property
        Public Const PrikazVyslalFieldName As String = "PrikazVyslal"
        Public ReadOnly Property PrikazVyslal() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PrikazVyslalFieldName))
            End Get
        End Property
        Public ReadOnly Property PrikazDoprava() As tSposobCestovania.FieldsClass
            Get
                Return New tSposobCestovania.FieldsClass(GetNestedName("PrikazDoprava"))
            End Get
        End Property
        Public ReadOnly Property PrikazVozidlo() As tMotoroveVozidlo.FieldsClass
            Get
                Return New tMotoroveVozidlo.FieldsClass(GetNestedName("PrikazVozidlo"))
            End Get
        End Property
        Public Const SpravaZoSCFieldName As String = "SpravaZoSC"
        Public ReadOnly Property SpravaZoSC() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SpravaZoSCFieldName))
            End Get
        End Property
        Public ReadOnly Property NahradaVlastneVozidlo() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("NahradaVlastneVozidlo"))
            End Get
        End Property
        Public ReadOnly Property PhmVlastneVozidlo() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PhmVlastneVozidlo"))
            End Get
        End Property
        Public ReadOnly Property StravneSkVypocitane() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("StravneSkVypocitane"))
            End Get
        End Property
        Public Const StravneSkZnizeneDovodFieldName As String = "StravneSkZnizeneDovod"
        Public ReadOnly Property StravneSkZnizeneDovod() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(StravneSkZnizeneDovodFieldName))
            End Get
        End Property
        Public ReadOnly Property StravneSkZnizene() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("StravneSkZnizene"))
            End Get
        End Property
        Public ReadOnly Property StravneTuzemske() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("StravneTuzemske"))
            End Get
        End Property
        Public ReadOnly Property ZalohaTuzemska() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("ZalohaTuzemska"))
            End Get
        End Property
        Public ReadOnly Property VydavokVedlaTuzemsky() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VydavokVedlaTuzemsky"))
            End Get
        End Property
        Public ReadOnly Property NahladyTuzemske() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("NahladyTuzemske"))
            End Get
        End Property
        Public Const ZalohaSCFieldName As String = "ZalohaSC"
        Public ReadOnly Property ZalohaSC() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ZalohaSCFieldName))
            End Get
        End Property
        Public Const SpolucestujuciFieldName As String = "Spolucestujuci"
        Public ReadOnly Property Spolucestujuci() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SpolucestujuciFieldName))
            End Get
        End Property
        Public Const VydavokCestaFieldName As String = "VydavokCesta"
        Public ReadOnly Property VydavokCesta() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VydavokCestaFieldName))
            End Get
        End Property
        Public Const SluzobnaCestaFieldName As String = "SluzobnaCesta"
        Public ReadOnly Property SluzobnaCesta() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SluzobnaCestaFieldName))
            End Get
        End Property
        Public Const CestaVyuctovanieFieldName As String = "CestaVyuctovanie"
        Public ReadOnly Property CestaVyuctovanie() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CestaVyuctovanieFieldName))
            End Get
        End Property
        Public Const DniZahranicnaFieldName As String = "DniZahranicna"
        Public ReadOnly Property DniZahranicna() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DniZahranicnaFieldName))
            End Get
        End Property
        Public Const LogStringFieldName As String = "LogString"
        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property

    End Class
#End Region 'Fields
End Class
