' Seeds or refreshes reference data through the class's uow: tZdravPoistovna records with yearly
' tZdravPoistovnaOdvody values, one tSocPoistovna record with yearly tSocPoistovnaOdvody values, a
' tFinancnaSprava record, and tPamDanSadzba brackets for 2009 to 2025. Each record is looked up by
' a natural key and created only when missing, so rerunning the import does not add rows for keys
' already present. One method runs the sections in order, commits after the health and social
' sections, after a newly created tFinancnaSprava row and after every bracket year, and links the
' tStat row found first into the insurer and rate rows.
Option Strict Off
Option Explicit On

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace SelneRix.Data.Pam
Partial Public Class DatoveFunkciePAM
    Implements IDisposable

    ''' <summary>
    ''' Runs four sections in a fixed order: the three tZdravPoistovna records with their yearly
    ''' rate rows, the tSocPoistovna record with its yearly rows, the tFinancnaSprava record, then
    ''' the tPamDanSadzba brackets. uow is a unit of work, so a commit writes every object created
    ''' or changed in it, including objects that never had Save called on them. Existing rows are
    ''' handled differently per section: health rates and the 2015–2025 brackets are rewritten on
    ''' every run, while social rates and the 2009–2014 brackets are written only when the row is
    ''' first created.
    ''' </summary>
    Private Sub ImportCiselnikovPoistovni(ByVal lAplikaciaData As AplikaciaData)
        'Zdravotne poistovne
        Dim dlZP As tZdravPoistovna
        Dim dlZpOlod As Decimal = 3930
        '=========================================================================================================
        Dim dlStat As tStat
        Dim dlFiltr As CriteriaOperator

        ' The tStat row is matched on the column named by tStat.Table.Skratka2. If no row holds
        ' "SK", dlStat stays Nothing and every later StatPoistovne or OdvodPreStat fill-in assigns
        ' Nothing. Those fill-ins only act on empty links, so a later run made after the tStat row
        ' exists still attaches it.
        dlStat = uow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0}=?", tStat.Table.Skratka2), "SK"))


        '====================================================================================================
        ' 25
        '--------------------------------------------------------------
        dlFiltr = CriteriaOperator.Parse("ZpKodPoistovne = ?", "25")
        ' The non-generic FindObject overload returns Object. Assigning it to a tZdravPoistovna
        ' variable compiles only because Option Strict is Off, and it becomes a runtime cast. The
        ' lookups for codes 24 and 27 use the generic overload and need no cast.
        dlZP = uow.FindObject(GetType(tZdravPoistovna), dlFiltr)

        ' Insurers are keyed by ZpKodPoistovne. A new row gets IdOrganizacie, Nazov,
        ' KonstantnySymbol and ICO from the initializer. An existing row keeps its stored
        ' IdOrganizacie, KonstantnySymbol and ICO, so editing those literals only affects
        ' databases where the row does not exist yet.
        If dlZP Is Nothing Then
            dlZP = New tZdravPoistovna(uow) With {.ZpKodPoistovne = "25",
                                       .IdOrganizacie = "vszp",
                                       .Nazov = "Všeobecná zdravotná poisťovňa, a.s.",
                                       .KonstantnySymbol = "3558",
                                       .ICO = "35937874"}
        Else
            ' Nazov is the only field refreshed on every run, so whatever this literal says is
            ' what existing databases end up holding after the next import.
            dlZP.Nazov = "Všeobecná zdravotná poisťovňa, a.s."
        End If

        ' The state link is filled only when empty, so a state already stored on this insurer is
        ' never replaced. This runs for new and existing rows alike.
        If dlZP.StatPoistovne Is Nothing Then dlZP.StatPoistovne = dlStat


        '-------------------------------------------------
        ' 24
        '-------------------------------------------------
        dlZP = uow.FindObject(Of tZdravPoistovna)(CriteriaOperator.Parse("ZpKodPoistovne=?", "24"))

        ' Same create-or-rename pattern as code 25, looked up with the generic FindObject. All
        ' three insurers created here get the same KonstantnySymbol value.
        If dlZP Is Nothing Then
            dlZP = New tZdravPoistovna(uow) With {.ZpKodPoistovne = "24",
                                       .IdOrganizacie = "dovera",
                                       .Nazov = "DÔVERA zdravotná poiťovňa, a.s.",
                                       .KonstantnySymbol = "3558",
                                       .ICO = "35942436"}
        Else
            ' Overwrites any stored name with this literal on every run, exactly as for code 25.
            dlZP.Nazov = "DÔVERA zdravotná poiťovňa, a.s."
        End If

        If dlZP.StatPoistovne Is Nothing Then dlZP.StatPoistovne = dlStat

        '-----------------------------------------------------------------
        ' 27

        dlZP = uow.FindObject(Of tZdravPoistovna)(CriteriaOperator.Parse("ZpKodPoistovne=?", "27"))

        ' Code 27 follows the same pattern. After this block dlZP keeps referring to this record
        ' until the end of the health section, which matters for the Save call there.
        If dlZP Is Nothing Then
            dlZP = New tZdravPoistovna(uow) With {.ZpKodPoistovne = "27",
                                       .IdOrganizacie = "union",
                                       .Nazov = "Union zdravotná poisťovňa, a.s.",
                                       .KonstantnySymbol = "3558",
                                       .ICO = "36284831"}
        Else
            dlZP.Nazov = "Union zdravotná poisťovňa, a.s."
        End If

        If dlZP.StatPoistovne Is Nothing Then dlZP.StatPoistovne = dlStat
        '-------------------------------------------------------------------------------------------
        Dim dlZPVZ As tZdravPoistovnaOdvody
        ' dlDatum serves as the validity key of every yearly rate block in both the health and the
        ' social sections and is reassigned before each lookup.
        Dim dlDatum As Date

        dlDatum = #1/1/2010#
        ' GetDate drops the time part of PlatnostOd before comparing, so a row stored on 1 January
        ' with any time of day still matches the midnight dlDatum. The rows carry no insurer
        ' reference, so one row per date serves all tZdravPoistovna records. FindObject returns a
        ' single object; with two rows for one date only one of them is updated.
        dlZPVZ = uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        ' A missing row is created with its key date and the state. Whether new or found, the
        ' values below are then written unconditionally, so in the health section changing a
        ' number updates existing databases on the next run.
        If dlZPVZ Is Nothing Then
            dlZPVZ = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum, .OdvodPreStat = dlStat}
        Else
            ' An existing row only gets the state if its link is still empty; a state already
            ' stored is kept.
            If dlZPVZ.OdvodPreStat Is Nothing Then dlZPVZ.OdvodPreStat = dlStat
        End If

        'Dôvera, union... 24, 27 rovnaka tabela
        dlZPVZ.MaximalnyVZ = 2169.09D
        ' 2010 is the only year with a nonzero MinimalnyVZ; every later block writes 0, so an
        ' existing row with an older minimum is reset on the next run.
        dlZPVZ.MinimalnyVZ = 307.7D
        ' Each Znizeny field holds half of its base field in every year: OdvodZamestnanec 4 gives
        ' 2, OdvodZamestnavatel 10 gives 5, and from 2024 11 gives 5.5.
        dlZPVZ.OdvodZamestnanec = 4
        dlZPVZ.OdvodZamestnanecZnizeny = 2
        dlZPVZ.OdvodZamestnavatel = 10
        dlZPVZ.OdvodZamestnavatelZnizeny = 5
        ' Both dividend fields are 0 for 2010. OdvodDividendy becomes 10 in 2011 and 2012, 14 from
        ' 2013 to 2016, and Nothing from 2017 on.
        dlZPVZ.MaximalnyVZDividendy = 0
        dlZPVZ.OdvodDividendy = 0
        ' Save only registers the row with uow; nothing reaches the database until
        ' uow.CommitChanges after the last health block.
        dlZPVZ.Save()

        '----------------------------------------------------------------------------------------------
        dlDatum = #1/1/2011#

        ' Relative to 2010, the 2011 row changes only MaximalnyVZ, MinimalnyVZ and OdvodDividendy;
        ' all four rate fields keep their values.
        dlZPVZ = uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlZPVZ Is Nothing Then
            dlZPVZ = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum, .OdvodPreStat = dlStat}
        Else
            If dlZPVZ.OdvodPreStat Is Nothing Then dlZPVZ.OdvodPreStat = dlStat
        End If

        dlZPVZ.MaximalnyVZ = 2233.5D
        dlZPVZ.MinimalnyVZ = 0D
        dlZPVZ.OdvodZamestnanec = 4
        dlZPVZ.OdvodZamestnanecZnizeny = 2
        dlZPVZ.OdvodZamestnavatel = 10.0D
        dlZPVZ.OdvodZamestnavatelZnizeny = 5
        dlZPVZ.MaximalnyVZDividendy = 0D
        dlZPVZ.OdvodDividendy = 10.0D
        dlZPVZ.Save()

        'od 2012 zmena vo vyske odvodov z dividend 10 / 14 (14% odvody sa aplikuju z podielov vzniknutych do 30.6.2012) (od 1.7.2013 sa menia definicie mesacnych vymeriavacich zakladov poistencov)
        dlDatum = #1/1/2012#
        ' 2012 keeps the 2011 layout with a higher MaximalnyVZ; OdvodDividendy stays 10.
        dlZPVZ = uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlZPVZ Is Nothing Then
            dlZPVZ = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum, .OdvodPreStat = dlStat}
        Else
            If dlZPVZ.OdvodPreStat Is Nothing Then dlZPVZ.OdvodPreStat = dlStat
        End If

        dlZPVZ.MaximalnyVZ = 2307.0D
        dlZPVZ.MinimalnyVZ = 0D
        dlZPVZ.OdvodZamestnanec = 4
        dlZPVZ.OdvodZamestnanecZnizeny = 2
        dlZPVZ.OdvodZamestnavatel = 10.0D
        dlZPVZ.OdvodZamestnavatelZnizeny = 5
        dlZPVZ.MaximalnyVZDividendy = 0D
        dlZPVZ.OdvodDividendy = 10.0D
        dlZPVZ.Save()

        dlDatum = #1/1/2013#
        ' From 2013 to 2016 MaximalnyVZ here equals the social maxima of the same year: 3930,
        ' 4025, 4120 and 4290 appear in both sections.
        dlZPVZ = uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlZPVZ Is Nothing Then
            dlZPVZ = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum, .OdvodPreStat = dlStat}
        Else
            If dlZPVZ.OdvodPreStat Is Nothing Then dlZPVZ.OdvodPreStat = dlStat
        End If

        dlZPVZ.MaximalnyVZ = 3930.0D
        dlZPVZ.MinimalnyVZ = 0D
        dlZPVZ.OdvodZamestnanec = 4
        dlZPVZ.OdvodZamestnanecZnizeny = 2
        dlZPVZ.OdvodZamestnavatel = 10.0D
        dlZPVZ.OdvodZamestnavatelZnizeny = 5
        dlZPVZ.MaximalnyVZDividendy = 0D
        ' OdvodDividendy rises from 10 to 14 with this row and stays 14 through 2016.
        dlZPVZ.OdvodDividendy = 14.0D
        dlZPVZ.Save()

        dlDatum = #1/1/2014#
        ' From 2014 on the health blocks have no Save call. The rows are created in or loaded
        ' through uow, and an XPO unit of work writes such objects on CommitChanges without it.
        dlZPVZ = uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlZPVZ Is Nothing Then
            dlZPVZ = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum, .OdvodPreStat = dlStat}
        Else
            If dlZPVZ.OdvodPreStat Is Nothing Then dlZPVZ.OdvodPreStat = dlStat
        End If

        dlZPVZ.MaximalnyVZ = 4025.0D
        dlZPVZ.MinimalnyVZ = 0D
        dlZPVZ.OdvodZamestnanec = 4.0D
        dlZPVZ.OdvodZamestnanecZnizeny = 2.0D
        dlZPVZ.OdvodZamestnavatel = 10.0D
        dlZPVZ.OdvodZamestnavatelZnizeny = 5.0D
        ' MaximalnyVZDividendy is twelve times this year's MaximalnyVZ: 4025 × 12 = 48300.
        dlZPVZ.MaximalnyVZDividendy = 48300D
        dlZPVZ.OdvodDividendy = 14.0D

        dlDatum = #1/1/2015#
        dlZPVZ = uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlZPVZ Is Nothing Then
            dlZPVZ = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum, .OdvodPreStat = dlStat}
        Else
            If dlZPVZ.OdvodPreStat Is Nothing Then dlZPVZ.OdvodPreStat = dlStat
        End If

        dlZPVZ.MaximalnyVZ = 4120.0D
        dlZPVZ.MinimalnyVZ = 0D
        dlZPVZ.OdvodZamestnanec = 4.0D
        dlZPVZ.OdvodZamestnanecZnizeny = 2.0D
        dlZPVZ.OdvodZamestnavatel = 10.0D
        dlZPVZ.OdvodZamestnavatelZnizeny = 5.0D
        ' The twelvefold relation holds again: 4120 × 12 = 49440.
        dlZPVZ.MaximalnyVZDividendy = 49440D
        dlZPVZ.OdvodDividendy = 14.0D

        dlDatum = #1/1/2016#
        dlZPVZ = uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlZPVZ Is Nothing Then
            dlZPVZ = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum, .OdvodPreStat = dlStat}
        Else
            If dlZPVZ.OdvodPreStat Is Nothing Then dlZPVZ.OdvodPreStat = dlStat
        End If

        dlZPVZ.MaximalnyVZ = 4290.0D
        dlZPVZ.MinimalnyVZ = 0D
        dlZPVZ.OdvodZamestnanec = 4.0D
        dlZPVZ.OdvodZamestnanecZnizeny = 2.0D
        dlZPVZ.OdvodZamestnavatel = 10.0D
        dlZPVZ.OdvodZamestnavatelZnizeny = 5.0D
        ' 4290 × 12 = 51480, the last year where MaximalnyVZ is a number to multiply.
        dlZPVZ.MaximalnyVZDividendy = 51480D
        dlZPVZ.OdvodDividendy = 14.0D

        dlDatum = #1/1/2017#
        dlZPVZ = uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlZPVZ Is Nothing Then
            dlZPVZ = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum, .OdvodPreStat = dlStat}
        Else
            If dlZPVZ.OdvodPreStat Is Nothing Then dlZPVZ.OdvodPreStat = dlStat
        End If

        ' Assigning Nothing stores the type's default value: 0 if MaximalnyVZ is a plain Decimal,
        ' no value if it is nullable. From this row on MaximalnyVZDividendy is the only maximum
        ' kept.
        dlZPVZ.MaximalnyVZ = Nothing 'pre rok 2017 nerobit cap
        dlZPVZ.MinimalnyVZ = 0D          'pre rok 2017 nerobit 3x MinVZ
        dlZPVZ.OdvodZamestnanec = 4.0D
        dlZPVZ.OdvodZamestnanecZnizeny = 2.0D
        dlZPVZ.OdvodZamestnavatel = 10.0D
        dlZPVZ.OdvodZamestnavatelZnizeny = 5.0D
        dlZPVZ.MaximalnyVZDividendy = 52980D
        ' OdvodDividendy is cleared the same way from 2017, while MaximalnyVZDividendy keeps a
        ' value.
        dlZPVZ.OdvodDividendy = Nothing

        dlDatum = #1/1/2018#
        dlZPVZ = uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlZPVZ Is Nothing Then
            dlZPVZ = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum, .OdvodPreStat = dlStat}
        Else
            If dlZPVZ.OdvodPreStat Is Nothing Then dlZPVZ.OdvodPreStat = dlStat
        End If

        dlZPVZ.MaximalnyVZ = Nothing 'pre rok 2017 nerobit cap
        ' MinimalnyVZ gets an Integer 0 here instead of 0D; widening to Decimal gives the same
        ' value.
        dlZPVZ.MinimalnyVZ = 0          'pre rok 2017 nerobit 3x MinVZ
        dlZPVZ.OdvodZamestnanec = 4.0D
        dlZPVZ.OdvodZamestnanecZnizeny = 2.0D
        dlZPVZ.OdvodZamestnavatel = 10.0D
        dlZPVZ.OdvodZamestnavatelZnizeny = 5.0D
        ' 54720 is set for 2018 and repeated unchanged for 2019, 2020 and 2021.
        dlZPVZ.MaximalnyVZDividendy = 54720D
        dlZPVZ.OdvodDividendy = Nothing

        'od 2019 sa nerobi maximalny vymeriavaci zaklad
        'Také príjmy z podielov niekoľkých obchodných spoločností, ktoré nemožno začleniť do jedného súboru kapitálových spoločností podľa § 3 ods. 9 prvá veta zákona o dani z príjmov, sa v mesiaci, v ktorom boli vyplatené, nezahrňujú do základu na vyrubenie poistného podľa § 20 ods. 1 písm. b) zákona o dani z príjmov, ak neprekračujú čiastku 200 eur. 
        'vsetky zakony su tu: https://www.nczisk.sk/Pravidla/Zdravotne-poistenie/Vymeriavacie-zaklady/Strany/Vymeriavanie-poistneho-pri-dividendach-a-podieloch-na-zisku.aspx
        dlDatum = #1/1/2019#
        ' The 2019 row repeats the 2018 values field for field; only the key date differs.
        dlZPVZ = uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlZPVZ Is Nothing Then
            dlZPVZ = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum, .OdvodPreStat = dlStat}
        Else
            If dlZPVZ.OdvodPreStat Is Nothing Then dlZPVZ.OdvodPreStat = dlStat
        End If

        dlZPVZ.MaximalnyVZ = Nothing 'pre rok 2017 nerobit cap
        dlZPVZ.MinimalnyVZ = 0          'pre rok 2017 nerobit 3x MinVZ
        dlZPVZ.OdvodZamestnanec = 4.0D
        dlZPVZ.OdvodZamestnanecZnizeny = 2.0D
        dlZPVZ.OdvodZamestnavatel = 10.0D
        dlZPVZ.OdvodZamestnavatelZnizeny = 5.0D
        dlZPVZ.MaximalnyVZDividendy = 54720D
        dlZPVZ.OdvodDividendy = Nothing

        'od roku 2020 sa sprehladnila definivia prikum z dividend
        ' Také príjmy z podielov niekoľkých obchodných spoločností, ktoré nemožno začleniť do jedného súboru kapitálových spoločností podľa § 3 ods. 9 prvá veta zákona o dani z príjmov, sa v mesiaci, v ktorom boli vyplatené, nezahrňujú do základu na vyrubenie poistného podľa § 20 ods. 1 písm. b) zákona o dani z príjmov, ak neprekračujú čiastku 200 eur. 
        dlDatum = #1/1/2020#
        ' 2020 again repeats the 2018 values.
        dlZPVZ = uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlZPVZ Is Nothing Then
            dlZPVZ = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum, .OdvodPreStat = dlStat}
        Else
            If dlZPVZ.OdvodPreStat Is Nothing Then dlZPVZ.OdvodPreStat = dlStat
        End If

        dlZPVZ.MaximalnyVZ = Nothing 'pre rok 2017 nerobit cap
        dlZPVZ.MinimalnyVZ = 0          'pre rok 2017 nerobit 3x MinVZ
        dlZPVZ.OdvodZamestnanec = 4.0D
        dlZPVZ.OdvodZamestnanecZnizeny = 2.0D
        dlZPVZ.OdvodZamestnavatel = 10.0D
        dlZPVZ.OdvodZamestnavatelZnizeny = 5.0D
        dlZPVZ.MaximalnyVZDividendy = 54720D
        dlZPVZ.OdvodDividendy = Nothing

        '=====================================================================================================================
        'od 2021 sa sprehladnila definivia prikum z dividend
        ' Také príjmy z podielov niekoľkých obchodných spoločností, ktoré nemožno začleniť do jedného súboru kapitálových spoločností podľa § 3 ods. 9 prvá veta zákona o dani z príjmov, sa v mesiaci, v ktorom boli vyplatené, nezahrňujú do základu na vyrubenie poistného podľa § 20 ods. 1 písm. b) zákona o dani z príjmov, ak neprekračujú čiastku 200 eur. 
        dlDatum = #1/1/2021#
        ' 2021 matches 2018 to 2020 in every field.
        dlZPVZ = uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlZPVZ Is Nothing Then
            dlZPVZ = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum, .OdvodPreStat = dlStat}
        Else
            If dlZPVZ.OdvodPreStat Is Nothing Then dlZPVZ.OdvodPreStat = dlStat
        End If

        dlZPVZ.MaximalnyVZ = Nothing 'pre rok 2017 nerobit cap
        dlZPVZ.MinimalnyVZ = 0          'pre rok 2017 nerobit 3x MinVZ
        dlZPVZ.OdvodZamestnanec = 4.0D
        dlZPVZ.OdvodZamestnanecZnizeny = 2.0D
        dlZPVZ.OdvodZamestnavatel = 10.0D
        dlZPVZ.OdvodZamestnavatelZnizeny = 5.0D
        dlZPVZ.MaximalnyVZDividendy = 54720D
        dlZPVZ.OdvodDividendy = Nothing

        dlDatum = #1/1/2022#
        dlZPVZ = uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlZPVZ Is Nothing Then
            dlZPVZ = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum, .OdvodPreStat = dlStat}
        Else
            If dlZPVZ.OdvodPreStat Is Nothing Then dlZPVZ.OdvodPreStat = dlStat
        End If

        dlZPVZ.MaximalnyVZ = Nothing 'pre rok 2017 nerobit cap
        dlZPVZ.MinimalnyVZ = 0          'pre rok 2017 nerobit 3x MinVZ
        dlZPVZ.OdvodZamestnanec = 4.0D
        dlZPVZ.OdvodZamestnanecZnizeny = 2.0D
        dlZPVZ.OdvodZamestnavatel = 10.0D
        dlZPVZ.OdvodZamestnavatelZnizeny = 5.0D
        ' 67980 is the first change of MaximalnyVZDividendy since 2018; the rates stay as before.
        dlZPVZ.MaximalnyVZDividendy = 67980D
        dlZPVZ.OdvodDividendy = Nothing

        '------------------------------------
        dlDatum = #1/1/2023#
        dlZPVZ = uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlZPVZ Is Nothing Then
            dlZPVZ = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum, .OdvodPreStat = dlStat}
        Else
            If dlZPVZ.OdvodPreStat Is Nothing Then dlZPVZ.OdvodPreStat = dlStat
        End If

        dlZPVZ.MaximalnyVZ = Nothing 'pre rok 2017 nerobit cap
        dlZPVZ.MinimalnyVZ = 0          'pre rok 2017 nerobit 3x MinVZ
        dlZPVZ.OdvodZamestnanec = 4.0D
        dlZPVZ.OdvodZamestnanecZnizeny = 2.0D
        dlZPVZ.OdvodZamestnavatel = 10.0D
        dlZPVZ.OdvodZamestnavatelZnizeny = 5.0D
        ' Only MaximalnyVZDividendy changes from 2022 to 2023.
        dlZPVZ.MaximalnyVZDividendy = 72660D
        dlZPVZ.OdvodDividendy = Nothing
        '------------------------------------
        dlDatum = #1/1/2024#
        dlZPVZ = uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlZPVZ Is Nothing Then
            dlZPVZ = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum, .OdvodPreStat = dlStat}
        Else
            If dlZPVZ.OdvodPreStat Is Nothing Then dlZPVZ.OdvodPreStat = dlStat
        End If

        dlZPVZ.MaximalnyVZ = Nothing 'pre rok 2017 nerobit cap
        dlZPVZ.MinimalnyVZ = 0          'pre rok 2017 nerobit 3x MinVZ
        dlZPVZ.OdvodZamestnanec = 4.0D
        dlZPVZ.OdvodZamestnanecZnizeny = 2.0D
        ' 2024 is the first year where the OdvodZamestnavatel pair changes: 11 and 5.5 replace 10
        ' and 5, while the OdvodZamestnanec pair stays 4 and 2.
        dlZPVZ.OdvodZamestnavatel = 11.0D
        dlZPVZ.OdvodZamestnavatelZnizeny = 5.5D
        dlZPVZ.MaximalnyVZDividendy = 78240D
        dlZPVZ.OdvodDividendy = Nothing
        '------------------------------------
        dlDatum = #1/1/2025#
        dlZPVZ = uow.FindObject(Of tZdravPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlZPVZ Is Nothing Then
            dlZPVZ = New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum, .OdvodPreStat = dlStat}
        Else
            If dlZPVZ.OdvodPreStat Is Nothing Then dlZPVZ.OdvodPreStat = dlStat
        End If

        dlZPVZ.MaximalnyVZ = Nothing 'pre rok 2017 nerobit cap
        dlZPVZ.MinimalnyVZ = 0          'pre rok 2017 nerobit 3x MinVZ
        dlZPVZ.OdvodZamestnanec = 4.0D
        dlZPVZ.OdvodZamestnanecZnizeny = 2.0D
        dlZPVZ.OdvodZamestnavatel = 11.0D
        dlZPVZ.OdvodZamestnavatelZnizeny = 5.5D
        ' 2025 keeps the 2024 rates; only MaximalnyVZDividendy moves to 85800.
        dlZPVZ.MaximalnyVZDividendy = 85800D
        dlZPVZ.OdvodDividendy = Nothing
        '--------------------------------------
        dlZP.Save()
        ' Writes the whole health section in one commit. If it throws, the method ends here and
        ' the social and tax sections do not run.
        uow.CommitChanges()

        '===============================================================================================================
        '-------------------------------------------------------------------------------------------------------------

        'Sociálne poistovne
        'vytvorit tabulku sp, ip... 
        Dim dlSP As tSocPoistovna = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse("Nazov=?", "Sociálna poisťovňa"))

        ' The single tSocPoistovna row is keyed by its Nazov literal, so changing that literal
        ' would create a second row on the next run instead of renaming the stored one. A new row
        ' gets IdOrganizacie, Nazov, KonstantnySymbol, an empty ICO and the state in one
        ' initializer.
        If dlSP Is Nothing Then
            dlSP = New tSocPoistovna(uow) With {.IdOrganizacie = "SP", .Nazov = "Sociálna poisťovňa", .KonstantnySymbol = "3118", .ICO = String.Empty, .StatPoistovne = dlStat}
        Else
            ' An existing row keeps all stored fields; only an empty state link is filled.
            If dlSP.StatPoistovne Is Nothing Then dlSP.StatPoistovne = dlStat
        End If


        '2010
        '--------------------------------------
        Dim dlSPVZ As tSocPoistovnaOdvody 'vymeriavacie zaklady 
        dlDatum = #1/1/2010#

        ' Social rate rows are keyed by the date part of PlatnostOd, the same way as the health
        ' rows, with no reference to the tSocPoistovna record.
        dlSPVZ = uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        ' Unlike the health section, every value is written only inside the creation branch. A row
        ' already in the database keeps its stored numbers, so editing a figure in an existing
        ' year's block changes nothing there unless that row is removed first.
        If dlSPVZ Is Nothing Then
            ' The new row has only its date here; the state link is set after the branch for new
            ' and existing rows alike.
            dlSPVZ = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum}
            ' Each prefix (Np, Sp, Ip, Pvn, Up, Gp, Rfs) gets a MinimalnyVZ, a MaximalnyVZ and
            ' rates. Np, Sp, Ip and Pvn have both Zamestnanec and Zamestnavatel rates; Up, Gp and
            ' Rfs only Zamestnavatel ones. In every year each Znizeny rate equals its plain rate.
            dlSPVZ.NpMinimalnyVZ = 0D
            ' For 2010 to 2012 Np and Gp share a MaximalnyVZ below the one shared by Sp, Ip, Pvn
            ' and Rfs, here 1084.55 against 2892.12. From 2013 all six of them share one value.
            dlSPVZ.NpMaximalnyVZ = 1084.55D
            dlSPVZ.NpOdvodZamestnanec = 1.4D
            dlSPVZ.NpOdvodZamestnavatel = 1.4D
            dlSPVZ.NpOdvodZamestnanecZnizeny = 1.4D
            dlSPVZ.NpOdvodZamestnavatelZnizeny = 1.4D
            dlSPVZ.SpMinimalnyVZ = 0D
            dlSPVZ.SpMaximalnyVZ = 2892.12D
            dlSPVZ.SpOdvodZamestnanec = 4
            dlSPVZ.SpOdvodZamestnavatel = 14.0D
            dlSPVZ.SpOdvodZamestnanecZnizeny = 4.0D
            dlSPVZ.SpOdvodZamestnavatelZnizeny = 14.0D
            dlSPVZ.IpMinimalnyVZ = 0D
            dlSPVZ.IpMaximalnyVZ = 2892.12D
            dlSPVZ.IpOdvodZamestnanec = 3.0D
            dlSPVZ.IpOdvodZamestnavatel = 3.0D
            dlSPVZ.IpOdvodZamestnanecZnizeny = 3.0D
            dlSPVZ.IpOdvodZamestnavatelZnizeny = 3.0D
            dlSPVZ.PvnMinimalnyVZ = 0D
            dlSPVZ.PvnMaximalnyVZ = 2892.12D
            dlSPVZ.PvnOdvodZamestnanec = 1.0D
            dlSPVZ.PvnOdvodZamestnavatel = 1.0D
            dlSPVZ.PvnOdvodZamestnanecZnizeny = 1.0D
            dlSPVZ.PvnOdvodZamestnavatelZnizeny = 1.0D
            dlSPVZ.UpMinimalnyVZ = 0D
            ' Up is the only prefix whose MaximalnyVZ is 0 in every year; MinimalnyVZ is 0 for all
            ' prefixes in every year.
            dlSPVZ.UpMaximalnyVZ = 0D
            dlSPVZ.UpOdvodZamestnavatel = 0.8D
            dlSPVZ.UpOdvodZamestnavatelZnizeny = 0.8D
            dlSPVZ.GpMinimalnyVZ = 0D
            dlSPVZ.GpMaximalnyVZ = 1084.55D
            dlSPVZ.GpOdvodZamestnavatel = 0.25D
            dlSPVZ.GpOdvodZamestnavatelZnizeny = 0.25D
            dlSPVZ.RfsMinimalnyVZ = 0D
            dlSPVZ.RfsMaximalnyVZ = 2892.12D
            dlSPVZ.RfsOdvodZamestnavatel = 4.75D
            dlSPVZ.RfsOdvodZamestnavatelZnizeny = 4.75D
        End If

        ' Placed after the branch so rows created earlier without a state, or while dlStat was
        ' Nothing, receive the link on this run.
        If dlSPVZ.OdvodPreStat Is Nothing Then dlSPVZ.OdvodPreStat = dlStat
        '-------------------------------------
        '2011 (od 1.7.2011)
        dlDatum = #7/1/2011#
        ' This row starts on 1 July 2011, not 1 January; the social section has no row dated 1
        ' January 2011.
        dlSPVZ = uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlSPVZ Is Nothing Then
            dlSPVZ = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum}
            dlSPVZ.NpMinimalnyVZ = 0.0D
            ' The 2011 row keeps the 2010 rates and raises only the maxima: 1116.75 for Np and Gp,
            ' 2978 for the others.
            dlSPVZ.NpMaximalnyVZ = 1116.75D
            dlSPVZ.NpOdvodZamestnanec = 1.4D
            dlSPVZ.NpOdvodZamestnavatel = 1.4D
            dlSPVZ.NpOdvodZamestnanecZnizeny = 1.4D
            dlSPVZ.NpOdvodZamestnavatelZnizeny = 1.4D
            dlSPVZ.SpMinimalnyVZ = 0.0D
            dlSPVZ.SpMaximalnyVZ = 2978.0D
            dlSPVZ.SpOdvodZamestnanec = 4
            dlSPVZ.SpOdvodZamestnavatel = 14.0D
            dlSPVZ.SpOdvodZamestnanecZnizeny = 4.0D
            dlSPVZ.SpOdvodZamestnavatelZnizeny = 14.0D
            dlSPVZ.IpMinimalnyVZ = 0.0D
            dlSPVZ.IpMaximalnyVZ = 2978.0D
            dlSPVZ.IpOdvodZamestnanec = 3.0D
            dlSPVZ.IpOdvodZamestnavatel = 3.0D
            dlSPVZ.IpOdvodZamestnanecZnizeny = 3.0D
            dlSPVZ.IpOdvodZamestnavatelZnizeny = 3.0D
            dlSPVZ.PvnMinimalnyVZ = 0.0D
            dlSPVZ.PvnMaximalnyVZ = 2978.0D
            dlSPVZ.PvnOdvodZamestnanec = 1.0D
            dlSPVZ.PvnOdvodZamestnavatel = 1.0D
            dlSPVZ.PvnOdvodZamestnanecZnizeny = 1.0D
            dlSPVZ.PvnOdvodZamestnavatelZnizeny = 1.0D
            dlSPVZ.UpMinimalnyVZ = 0.0D
            dlSPVZ.UpMaximalnyVZ = 0.0D
            dlSPVZ.UpOdvodZamestnavatel = 0.8D
            dlSPVZ.UpOdvodZamestnavatelZnizeny = 0.8D
            dlSPVZ.GpMinimalnyVZ = 0.0D
            dlSPVZ.GpMaximalnyVZ = 1116.75D
            dlSPVZ.GpOdvodZamestnavatel = 0.25D
            dlSPVZ.GpOdvodZamestnavatelZnizeny = 0.25D
            dlSPVZ.RfsMinimalnyVZ = 0.0D
            dlSPVZ.RfsMaximalnyVZ = 2978.0D
            dlSPVZ.RfsOdvodZamestnavatel = 4.75D
            dlSPVZ.RfsOdvodZamestnavatelZnizeny = 4.75D
        End If

        If dlSPVZ.OdvodPreStat Is Nothing Then dlSPVZ.OdvodPreStat = dlStat
        '----------------------------------------
        '2012
        dlDatum = #1/1/2012#
        ' 2012 follows the same layout as 2011 with higher maxima, 1153.5 and 3076.
        dlSPVZ = uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlSPVZ Is Nothing Then
            dlSPVZ = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum}
            dlSPVZ.NpMinimalnyVZ = 0.0D
            dlSPVZ.NpMaximalnyVZ = 1153.5D
            dlSPVZ.NpOdvodZamestnanec = 1.4D
            dlSPVZ.NpOdvodZamestnavatel = 1.4D
            dlSPVZ.NpOdvodZamestnanecZnizeny = 1.4D
            dlSPVZ.NpOdvodZamestnavatelZnizeny = 1.4D
            dlSPVZ.SpMinimalnyVZ = 0.0D
            dlSPVZ.SpMaximalnyVZ = 3076.0D
            dlSPVZ.SpOdvodZamestnanec = 4
            dlSPVZ.SpOdvodZamestnavatel = 14.0D
            dlSPVZ.SpOdvodZamestnanecZnizeny = 4.0D
            dlSPVZ.SpOdvodZamestnavatelZnizeny = 14.0D
            dlSPVZ.IpMinimalnyVZ = 0.0D
            dlSPVZ.IpMaximalnyVZ = 3076.0D
            dlSPVZ.IpOdvodZamestnanec = 3.0D
            dlSPVZ.IpOdvodZamestnavatel = 3.0D
            dlSPVZ.IpOdvodZamestnanecZnizeny = 3.0D
            dlSPVZ.IpOdvodZamestnavatelZnizeny = 3.0D
            dlSPVZ.PvnMinimalnyVZ = 0.0D
            dlSPVZ.PvnMaximalnyVZ = 3076.0D
            dlSPVZ.PvnOdvodZamestnanec = 1.0D
            dlSPVZ.PvnOdvodZamestnavatel = 1.0D
            dlSPVZ.PvnOdvodZamestnanecZnizeny = 1.0D
            dlSPVZ.PvnOdvodZamestnavatelZnizeny = 1.0D
            dlSPVZ.UpMinimalnyVZ = 0.0D
            dlSPVZ.UpMaximalnyVZ = 0.0D
            dlSPVZ.UpOdvodZamestnavatel = 0.8D
            dlSPVZ.UpOdvodZamestnavatelZnizeny = 0.8D
            dlSPVZ.GpMinimalnyVZ = 0.0D
            dlSPVZ.GpMaximalnyVZ = 1153.5D
            dlSPVZ.GpOdvodZamestnavatel = 0.25D
            dlSPVZ.GpOdvodZamestnavatelZnizeny = 0.25D
            dlSPVZ.RfsMinimalnyVZ = 0.0D
            dlSPVZ.RfsMaximalnyVZ = 3076.0D
            dlSPVZ.RfsOdvodZamestnavatel = 4.75D
            dlSPVZ.RfsOdvodZamestnavatelZnizeny = 4.75D
        End If

        If dlSPVZ.OdvodPreStat Is Nothing Then dlSPVZ.OdvodPreStat = dlStat

        '----------------------------------------------------------------
        '2013
        dlDatum = #1/1/2013#
        dlSPVZ = uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlSPVZ Is Nothing Then
            dlSPVZ = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum}
            dlSPVZ.NpMinimalnyVZ = 0.0D
            ' From 2013 Np and Gp get the same maximum as the other prefixes, 3930, which is also
            ' the health MaximalnyVZ for 2013.
            dlSPVZ.NpMaximalnyVZ = 3930.0D
            dlSPVZ.NpOdvodZamestnanec = 1.4D
            dlSPVZ.NpOdvodZamestnavatel = 1.4D
            dlSPVZ.NpOdvodZamestnanecZnizeny = 1.4D
            dlSPVZ.NpOdvodZamestnavatelZnizeny = 1.4D
            dlSPVZ.SpMinimalnyVZ = 0.0D
            dlSPVZ.SpMaximalnyVZ = 3930.0D
            dlSPVZ.SpOdvodZamestnanec = 4
            dlSPVZ.SpOdvodZamestnavatel = 14.0D
            dlSPVZ.SpOdvodZamestnanecZnizeny = 4.0D
            dlSPVZ.SpOdvodZamestnavatelZnizeny = 14.0D
            dlSPVZ.IpMinimalnyVZ = 0.0D
            dlSPVZ.IpMaximalnyVZ = 3930.0D
            dlSPVZ.IpOdvodZamestnanec = 3.0D
            dlSPVZ.IpOdvodZamestnavatel = 3.0D
            dlSPVZ.IpOdvodZamestnanecZnizeny = 3.0D
            dlSPVZ.IpOdvodZamestnavatelZnizeny = 3.0D
            dlSPVZ.PvnMinimalnyVZ = 0.0D
            dlSPVZ.PvnMaximalnyVZ = 3930.0D
            dlSPVZ.PvnOdvodZamestnanec = 1.0D
            dlSPVZ.PvnOdvodZamestnavatel = 1.0D
            dlSPVZ.PvnOdvodZamestnanecZnizeny = 1.0D
            dlSPVZ.PvnOdvodZamestnavatelZnizeny = 1.0D
            dlSPVZ.UpMinimalnyVZ = 0.0D
            dlSPVZ.UpMaximalnyVZ = 0.0D
            dlSPVZ.UpOdvodZamestnavatel = 0.8D
            dlSPVZ.UpOdvodZamestnavatelZnizeny = 0.8D
            dlSPVZ.GpMinimalnyVZ = 0.0D
            dlSPVZ.GpMaximalnyVZ = 3930.0D
            dlSPVZ.GpOdvodZamestnavatel = 0.25D
            dlSPVZ.GpOdvodZamestnavatelZnizeny = 0.25D
            dlSPVZ.RfsMinimalnyVZ = 0.0D
            dlSPVZ.RfsMaximalnyVZ = 3930.0D
            dlSPVZ.RfsOdvodZamestnavatel = 4.75D
            dlSPVZ.RfsOdvodZamestnavatelZnizeny = 4.75D
        End If

        If dlSPVZ.OdvodPreStat Is Nothing Then dlSPVZ.OdvodPreStat = dlStat
        '--------------------------------------------------------------------

        '2014
        dlDatum = #1/1/2014#
        dlSPVZ = uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlSPVZ Is Nothing Then
            dlSPVZ = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum}
            dlSPVZ.NpMinimalnyVZ = 0.0D
            ' All six prefixes with a maximum share 4025 for 2014, the same value as the 2014
            ' health row.
            dlSPVZ.NpMaximalnyVZ = 4025.0D
            dlSPVZ.NpOdvodZamestnanec = 1.4D
            dlSPVZ.NpOdvodZamestnavatel = 1.4D
            dlSPVZ.NpOdvodZamestnanecZnizeny = 1.4D
            dlSPVZ.NpOdvodZamestnavatelZnizeny = 1.4D
            dlSPVZ.SpMinimalnyVZ = 0.0D
            dlSPVZ.SpMaximalnyVZ = 4025.0D
            dlSPVZ.SpOdvodZamestnanec = 4
            dlSPVZ.SpOdvodZamestnavatel = 14.0D
            dlSPVZ.SpOdvodZamestnanecZnizeny = 4.0D
            dlSPVZ.SpOdvodZamestnavatelZnizeny = 14.0D
            dlSPVZ.IpMinimalnyVZ = 0.0D
            dlSPVZ.IpMaximalnyVZ = 4025.0D
            dlSPVZ.IpOdvodZamestnanec = 3.0D
            dlSPVZ.IpOdvodZamestnavatel = 3.0D
            dlSPVZ.IpOdvodZamestnanecZnizeny = 3.0D
            dlSPVZ.IpOdvodZamestnavatelZnizeny = 3.0D
            dlSPVZ.PvnMinimalnyVZ = 0.0D
            dlSPVZ.PvnMaximalnyVZ = 4025.0D
            dlSPVZ.PvnOdvodZamestnanec = 1.0D
            dlSPVZ.PvnOdvodZamestnavatel = 1.0D
            dlSPVZ.PvnOdvodZamestnanecZnizeny = 1.0D
            dlSPVZ.PvnOdvodZamestnavatelZnizeny = 1.0D
            dlSPVZ.UpMinimalnyVZ = 0.0D
            dlSPVZ.UpMaximalnyVZ = 0.0D
            dlSPVZ.UpOdvodZamestnavatel = 0.8D
            dlSPVZ.UpOdvodZamestnavatelZnizeny = 0.8D
            dlSPVZ.GpMinimalnyVZ = 0.0D
            dlSPVZ.GpMaximalnyVZ = 4025.0D
            dlSPVZ.GpOdvodZamestnavatel = 0.25D
            dlSPVZ.GpOdvodZamestnavatelZnizeny = 0.25D
            dlSPVZ.RfsMinimalnyVZ = 0.0D
            dlSPVZ.RfsMaximalnyVZ = 4025.0D
            dlSPVZ.RfsOdvodZamestnavatel = 4.75D
            dlSPVZ.RfsOdvodZamestnavatelZnizeny = 4.75D
        End If

        If dlSPVZ.OdvodPreStat Is Nothing Then dlSPVZ.OdvodPreStat = dlStat
        '-------------------------------------------------------------------
        '2015
        dlDatum = #1/1/2015#
        dlSPVZ = uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlSPVZ Is Nothing Then
            dlSPVZ = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum}
            dlSPVZ.NpMinimalnyVZ = 0.0D
            ' 4120 for every prefix with a maximum in 2015, again matching the health row.
            dlSPVZ.NpMaximalnyVZ = 4120.0D
            dlSPVZ.NpOdvodZamestnanec = 1.4D
            dlSPVZ.NpOdvodZamestnavatel = 1.4D
            dlSPVZ.NpOdvodZamestnanecZnizeny = 1.4D
            dlSPVZ.NpOdvodZamestnavatelZnizeny = 1.4D
            dlSPVZ.SpMinimalnyVZ = 0.0D
            dlSPVZ.SpMaximalnyVZ = 4120.0D
            dlSPVZ.SpOdvodZamestnanec = 4
            dlSPVZ.SpOdvodZamestnavatel = 14.0D
            dlSPVZ.SpOdvodZamestnanecZnizeny = 4.0D
            dlSPVZ.SpOdvodZamestnavatelZnizeny = 14.0D
            dlSPVZ.IpMinimalnyVZ = 0.0D
            dlSPVZ.IpMaximalnyVZ = 4120.0D
            dlSPVZ.IpOdvodZamestnanec = 3.0D
            dlSPVZ.IpOdvodZamestnavatel = 3.0D
            dlSPVZ.IpOdvodZamestnanecZnizeny = 3.0D
            dlSPVZ.IpOdvodZamestnavatelZnizeny = 3.0D
            dlSPVZ.PvnMinimalnyVZ = 0.0D
            dlSPVZ.PvnMaximalnyVZ = 4120.0D
            dlSPVZ.PvnOdvodZamestnanec = 1.0D
            dlSPVZ.PvnOdvodZamestnavatel = 1.0D
            dlSPVZ.PvnOdvodZamestnanecZnizeny = 1.0D
            dlSPVZ.PvnOdvodZamestnavatelZnizeny = 1.0D
            dlSPVZ.UpMinimalnyVZ = 0.0D
            dlSPVZ.UpMaximalnyVZ = 0.0D
            dlSPVZ.UpOdvodZamestnavatel = 0.8D
            dlSPVZ.UpOdvodZamestnavatelZnizeny = 0.8D
            dlSPVZ.GpMinimalnyVZ = 0.0D
            dlSPVZ.GpMaximalnyVZ = 4120.0D
            dlSPVZ.GpOdvodZamestnavatel = 0.25D
            dlSPVZ.GpOdvodZamestnavatelZnizeny = 0.25D
            dlSPVZ.RfsMinimalnyVZ = 0.0D
            dlSPVZ.RfsMaximalnyVZ = 4120.0D
            dlSPVZ.RfsOdvodZamestnavatel = 4.75D
            dlSPVZ.RfsOdvodZamestnavatelZnizeny = 4.75D
        End If

        If dlSPVZ.OdvodPreStat Is Nothing Then dlSPVZ.OdvodPreStat = dlStat
        '-------------------------------------------------------------------
        '2016
        dlDatum = #1/1/2016#
        dlSPVZ = uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlSPVZ Is Nothing Then
            dlSPVZ = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum}
            dlSPVZ.NpMinimalnyVZ = 0.0D
            ' 4290 for 2016, the last year where the social maximum equals the health MaximalnyVZ.
            dlSPVZ.NpMaximalnyVZ = 4290.0D
            dlSPVZ.NpOdvodZamestnanec = 1.4D
            dlSPVZ.NpOdvodZamestnavatel = 1.4D
            dlSPVZ.NpOdvodZamestnanecZnizeny = 1.4D
            dlSPVZ.NpOdvodZamestnavatelZnizeny = 1.4D
            dlSPVZ.SpMinimalnyVZ = 0.0D
            dlSPVZ.SpMaximalnyVZ = 4290.0D
            dlSPVZ.SpOdvodZamestnanec = 4
            dlSPVZ.SpOdvodZamestnavatel = 14.0D
            dlSPVZ.SpOdvodZamestnanecZnizeny = 4.0D
            dlSPVZ.SpOdvodZamestnavatelZnizeny = 14.0D
            dlSPVZ.IpMinimalnyVZ = 0.0D
            dlSPVZ.IpMaximalnyVZ = 4290.0D
            dlSPVZ.IpOdvodZamestnanec = 3.0D
            dlSPVZ.IpOdvodZamestnavatel = 3.0D
            dlSPVZ.IpOdvodZamestnanecZnizeny = 3.0D
            dlSPVZ.IpOdvodZamestnavatelZnizeny = 3.0D
            dlSPVZ.PvnMinimalnyVZ = 0.0D
            dlSPVZ.PvnMaximalnyVZ = 4290.0D
            dlSPVZ.PvnOdvodZamestnanec = 1.0D
            dlSPVZ.PvnOdvodZamestnavatel = 1.0D
            dlSPVZ.PvnOdvodZamestnanecZnizeny = 1.0D
            dlSPVZ.PvnOdvodZamestnavatelZnizeny = 1.0D
            dlSPVZ.UpMinimalnyVZ = 0.0D
            dlSPVZ.UpMaximalnyVZ = 0.0D
            dlSPVZ.UpOdvodZamestnavatel = 0.8D
            dlSPVZ.UpOdvodZamestnavatelZnizeny = 0.8D
            dlSPVZ.GpMinimalnyVZ = 0.0D
            dlSPVZ.GpMaximalnyVZ = 4290.0D
            dlSPVZ.GpOdvodZamestnavatel = 0.25D
            dlSPVZ.GpOdvodZamestnavatelZnizeny = 0.25D
            ' From this block on some fields get Integer or Double literals such as 0 and 4.75
            ' instead of Decimal ones; with Option Strict Off they are converted on assignment,
            ' and 4.75 converts exactly.
            dlSPVZ.RfsMinimalnyVZ = 0
            dlSPVZ.RfsMaximalnyVZ = 4290.0D 'RFS (4, 3Rfs) od 1.1.2016 vyska vymeriav. zakladu je 4290 €
            dlSPVZ.RfsOdvodZamestnavatel = 4.75
            dlSPVZ.RfsOdvodZamestnavatelZnizeny = 4.75
        End If

        If dlSPVZ.OdvodPreStat Is Nothing Then dlSPVZ.OdvodPreStat = dlStat

        '-------------------------------------------------------------------
        '2017
        dlDatum = #1/1/2017#
        dlSPVZ = uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlSPVZ Is Nothing Then
            dlSPVZ = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum}
            dlSPVZ.NpMinimalnyVZ = 0.0D
            ' 6181 is an Integer literal shared by every prefix with a maximum in 2017; it widens
            ' without loss.
            dlSPVZ.NpMaximalnyVZ = 6181
            dlSPVZ.NpOdvodZamestnanec = 1.4D
            dlSPVZ.NpOdvodZamestnavatel = 1.4D
            dlSPVZ.NpOdvodZamestnanecZnizeny = 1.4D
            dlSPVZ.NpOdvodZamestnavatelZnizeny = 1.4D
            dlSPVZ.SpMinimalnyVZ = 0.0D
            dlSPVZ.SpMaximalnyVZ = 6181
            dlSPVZ.SpOdvodZamestnanec = 4
            dlSPVZ.SpOdvodZamestnavatel = 14.0D
            dlSPVZ.SpOdvodZamestnanecZnizeny = 4.0D
            dlSPVZ.SpOdvodZamestnavatelZnizeny = 14.0D
            dlSPVZ.IpMinimalnyVZ = 0.0D
            dlSPVZ.IpMaximalnyVZ = 6181
            dlSPVZ.IpOdvodZamestnanec = 3.0D
            dlSPVZ.IpOdvodZamestnavatel = 3.0D
            dlSPVZ.IpOdvodZamestnanecZnizeny = 3.0D
            dlSPVZ.IpOdvodZamestnavatelZnizeny = 3.0D
            dlSPVZ.PvnMinimalnyVZ = 0.0D
            dlSPVZ.PvnMaximalnyVZ = 6181
            dlSPVZ.PvnOdvodZamestnanec = 1.0D
            dlSPVZ.PvnOdvodZamestnavatel = 1.0D
            dlSPVZ.PvnOdvodZamestnanecZnizeny = 1.0D
            dlSPVZ.PvnOdvodZamestnavatelZnizeny = 1.0D
            dlSPVZ.UpMinimalnyVZ = 0.0D
            dlSPVZ.UpMaximalnyVZ = 0.0D
            dlSPVZ.UpOdvodZamestnavatel = 0.8D
            dlSPVZ.UpOdvodZamestnavatelZnizeny = 0.8D
            dlSPVZ.GpMinimalnyVZ = 0.0D
            dlSPVZ.GpMaximalnyVZ = 6181
            dlSPVZ.GpOdvodZamestnavatel = 0.25D
            dlSPVZ.GpOdvodZamestnavatelZnizeny = 0.25D
            dlSPVZ.RfsMinimalnyVZ = 0
            dlSPVZ.RfsMaximalnyVZ = 6181 'RFS (4, 3Rfs)
            dlSPVZ.RfsOdvodZamestnavatel = 4.75
            dlSPVZ.RfsOdvodZamestnavatelZnizeny = 4.75
        End If

        If dlSPVZ.OdvodPreStat Is Nothing Then dlSPVZ.OdvodPreStat = dlStat
        '-------------------------------------------------------------------
        '2018
        dlDatum = #1/1/2018#
        dlSPVZ = uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlSPVZ Is Nothing Then
            dlSPVZ = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum}
            dlSPVZ.NpMinimalnyVZ = 0.0D
            ' 6384 for every prefix with a maximum in 2018; the rates are unchanged.
            dlSPVZ.NpMaximalnyVZ = 6384
            dlSPVZ.NpOdvodZamestnanec = 1.4D
            dlSPVZ.NpOdvodZamestnavatel = 1.4D
            dlSPVZ.NpOdvodZamestnanecZnizeny = 1.4D
            dlSPVZ.NpOdvodZamestnavatelZnizeny = 1.4D
            dlSPVZ.SpMinimalnyVZ = 0.0D
            dlSPVZ.SpMaximalnyVZ = 6384
            dlSPVZ.SpOdvodZamestnanec = 4
            dlSPVZ.SpOdvodZamestnavatel = 14.0D
            dlSPVZ.SpOdvodZamestnanecZnizeny = 4.0D
            dlSPVZ.SpOdvodZamestnavatelZnizeny = 14.0D
            dlSPVZ.IpMinimalnyVZ = 0.0D
            dlSPVZ.IpMaximalnyVZ = 6384
            dlSPVZ.IpOdvodZamestnanec = 3.0D
            dlSPVZ.IpOdvodZamestnavatel = 3.0D
            dlSPVZ.IpOdvodZamestnanecZnizeny = 3.0D
            dlSPVZ.IpOdvodZamestnavatelZnizeny = 3.0D
            dlSPVZ.PvnMinimalnyVZ = 0.0D
            dlSPVZ.PvnMaximalnyVZ = 6384
            dlSPVZ.PvnOdvodZamestnanec = 1.0D
            dlSPVZ.PvnOdvodZamestnavatel = 1.0D
            dlSPVZ.PvnOdvodZamestnanecZnizeny = 1.0D
            dlSPVZ.PvnOdvodZamestnavatelZnizeny = 1.0D
            dlSPVZ.UpMinimalnyVZ = 0.0D
            dlSPVZ.UpMaximalnyVZ = 0.0D
            dlSPVZ.UpOdvodZamestnavatel = 0.8D
            dlSPVZ.UpOdvodZamestnavatelZnizeny = 0.8D
            dlSPVZ.GpMinimalnyVZ = 0.0D
            dlSPVZ.GpMaximalnyVZ = 6384
            dlSPVZ.GpOdvodZamestnavatel = 0.25D
            dlSPVZ.GpOdvodZamestnavatelZnizeny = 0.25D
            dlSPVZ.RfsMinimalnyVZ = 0
            dlSPVZ.RfsMaximalnyVZ = 6384 ' RFS (4, 3Rfs)
            dlSPVZ.RfsOdvodZamestnavatel = 4.75
            dlSPVZ.RfsOdvodZamestnavatelZnizeny = 4.75
        End If

        If dlSPVZ.OdvodPreStat Is Nothing Then dlSPVZ.OdvodPreStat = dlStat

        '-------------------------------------------------------------------
        '2019
        dlDatum = #1/1/2019#
        dlSPVZ = uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlSPVZ Is Nothing Then
            dlSPVZ = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum}
            dlSPVZ.NpMinimalnyVZ = 0.0D
            ' 6678 for 2019, same rates as every earlier year.
            dlSPVZ.NpMaximalnyVZ = 6678
            dlSPVZ.NpOdvodZamestnanec = 1.4D
            dlSPVZ.NpOdvodZamestnavatel = 1.4D
            dlSPVZ.NpOdvodZamestnanecZnizeny = 1.4D
            dlSPVZ.NpOdvodZamestnavatelZnizeny = 1.4D
            dlSPVZ.SpMinimalnyVZ = 0.0D
            dlSPVZ.SpMaximalnyVZ = 6678
            dlSPVZ.SpOdvodZamestnanec = 4
            dlSPVZ.SpOdvodZamestnavatel = 14.0D
            dlSPVZ.SpOdvodZamestnanecZnizeny = 4.0D
            dlSPVZ.SpOdvodZamestnavatelZnizeny = 14.0D
            dlSPVZ.IpMinimalnyVZ = 0.0D
            dlSPVZ.IpMaximalnyVZ = 6678
            dlSPVZ.IpOdvodZamestnanec = 3.0D
            dlSPVZ.IpOdvodZamestnavatel = 3.0D
            dlSPVZ.IpOdvodZamestnanecZnizeny = 3.0D
            dlSPVZ.IpOdvodZamestnavatelZnizeny = 3.0D
            dlSPVZ.PvnMinimalnyVZ = 0.0D
            dlSPVZ.PvnMaximalnyVZ = 6678
            dlSPVZ.PvnOdvodZamestnanec = 1.0D
            dlSPVZ.PvnOdvodZamestnavatel = 1.0D
            dlSPVZ.PvnOdvodZamestnanecZnizeny = 1.0D
            dlSPVZ.PvnOdvodZamestnavatelZnizeny = 1.0D
            dlSPVZ.UpMinimalnyVZ = 0.0D
            dlSPVZ.UpMaximalnyVZ = 0.0D
            dlSPVZ.UpOdvodZamestnavatel = 0.8D
            dlSPVZ.UpOdvodZamestnavatelZnizeny = 0.8D
            dlSPVZ.GpMinimalnyVZ = 0.0D
            dlSPVZ.GpMaximalnyVZ = 6678
            dlSPVZ.GpOdvodZamestnavatel = 0.25D
            dlSPVZ.GpOdvodZamestnavatelZnizeny = 0.25D
            dlSPVZ.RfsMinimalnyVZ = 0
            dlSPVZ.RfsMaximalnyVZ = 6678 'RFS (4, 3Rfs)
            dlSPVZ.RfsOdvodZamestnavatel = 4.75
            dlSPVZ.RfsOdvodZamestnavatelZnizeny = 4.75
        End If

        If dlSPVZ.OdvodPreStat Is Nothing Then dlSPVZ.OdvodPreStat = dlStat

        '-------------------------------------------------------------------
        '2020
        dlDatum = #1/1/2020#
        dlSPVZ = uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlSPVZ Is Nothing Then
            dlSPVZ = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum}
            dlSPVZ.NpMinimalnyVZ = 0.0D
            ' 7091 for 2020.
            dlSPVZ.NpMaximalnyVZ = 7091
            dlSPVZ.NpOdvodZamestnanec = 1.4D
            dlSPVZ.NpOdvodZamestnavatel = 1.4D
            dlSPVZ.NpOdvodZamestnanecZnizeny = 1.4D
            dlSPVZ.NpOdvodZamestnavatelZnizeny = 1.4D
            dlSPVZ.SpMinimalnyVZ = 0.0D
            dlSPVZ.SpMaximalnyVZ = 7091
            dlSPVZ.SpOdvodZamestnanec = 4
            dlSPVZ.SpOdvodZamestnavatel = 14.0D
            dlSPVZ.SpOdvodZamestnanecZnizeny = 4.0D
            dlSPVZ.SpOdvodZamestnavatelZnizeny = 14.0D
            dlSPVZ.IpMinimalnyVZ = 0.0D
            dlSPVZ.IpMaximalnyVZ = 7091
            dlSPVZ.IpOdvodZamestnanec = 3.0D
            dlSPVZ.IpOdvodZamestnavatel = 3.0D
            dlSPVZ.IpOdvodZamestnanecZnizeny = 3.0D
            dlSPVZ.IpOdvodZamestnavatelZnizeny = 3.0D
            dlSPVZ.PvnMinimalnyVZ = 0.0D
            dlSPVZ.PvnMaximalnyVZ = 7091
            dlSPVZ.PvnOdvodZamestnanec = 1.0D
            dlSPVZ.PvnOdvodZamestnavatel = 1.0D
            dlSPVZ.PvnOdvodZamestnanecZnizeny = 1.0D
            dlSPVZ.PvnOdvodZamestnavatelZnizeny = 1.0D
            dlSPVZ.UpMinimalnyVZ = 0.0D
            dlSPVZ.UpMaximalnyVZ = 0.0D
            dlSPVZ.UpOdvodZamestnavatel = 0.8D
            dlSPVZ.UpOdvodZamestnavatelZnizeny = 0.8D
            dlSPVZ.GpMinimalnyVZ = 0.0D
            dlSPVZ.GpMaximalnyVZ = 7091
            dlSPVZ.GpOdvodZamestnavatel = 0.25D
            dlSPVZ.GpOdvodZamestnavatelZnizeny = 0.25D
            dlSPVZ.RfsMinimalnyVZ = 0
            dlSPVZ.RfsMaximalnyVZ = 7091 'RFS (4, 3Rfs)
            dlSPVZ.RfsOdvodZamestnavatel = 4.75
            dlSPVZ.RfsOdvodZamestnavatelZnizeny = 4.75
        End If

        If dlSPVZ.OdvodPreStat Is Nothing Then dlSPVZ.OdvodPreStat = dlStat

        '-------------------------------------------------------------------
        '2021
        dlDatum = #1/1/2021#
        dlSPVZ = uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlSPVZ Is Nothing Then
            dlSPVZ = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum}
            dlSPVZ.NpMinimalnyVZ = 0.0D
            ' 7644 for 2021.
            dlSPVZ.NpMaximalnyVZ = 7644
            dlSPVZ.NpOdvodZamestnanec = 1.4D
            dlSPVZ.NpOdvodZamestnavatel = 1.4D
            dlSPVZ.NpOdvodZamestnanecZnizeny = 1.4D
            dlSPVZ.NpOdvodZamestnavatelZnizeny = 1.4D
            dlSPVZ.SpMinimalnyVZ = 0.0D
            dlSPVZ.SpMaximalnyVZ = 7644
            dlSPVZ.SpOdvodZamestnanec = 4
            dlSPVZ.SpOdvodZamestnavatel = 14.0D
            dlSPVZ.SpOdvodZamestnanecZnizeny = 4.0D
            dlSPVZ.SpOdvodZamestnavatelZnizeny = 14.0D
            dlSPVZ.IpMinimalnyVZ = 0.0D
            dlSPVZ.IpMaximalnyVZ = 7644
            dlSPVZ.IpOdvodZamestnanec = 3.0D
            dlSPVZ.IpOdvodZamestnavatel = 3.0D
            dlSPVZ.IpOdvodZamestnanecZnizeny = 3.0D
            dlSPVZ.IpOdvodZamestnavatelZnizeny = 3.0D
            dlSPVZ.PvnMinimalnyVZ = 0.0D
            dlSPVZ.PvnMaximalnyVZ = 7644
            dlSPVZ.PvnOdvodZamestnanec = 1.0D
            dlSPVZ.PvnOdvodZamestnavatel = 1.0D
            dlSPVZ.PvnOdvodZamestnanecZnizeny = 1.0D
            dlSPVZ.PvnOdvodZamestnavatelZnizeny = 1.0D
            dlSPVZ.UpMinimalnyVZ = 0.0D
            dlSPVZ.UpMaximalnyVZ = 0.0D
            dlSPVZ.UpOdvodZamestnavatel = 0.8D
            dlSPVZ.UpOdvodZamestnavatelZnizeny = 0.8D
            dlSPVZ.GpMinimalnyVZ = 0.0D
            dlSPVZ.GpMaximalnyVZ = 7644
            dlSPVZ.GpOdvodZamestnavatel = 0.25D
            dlSPVZ.GpOdvodZamestnavatelZnizeny = 0.25D
            dlSPVZ.RfsMinimalnyVZ = 0
            dlSPVZ.RfsMaximalnyVZ = 7644 'RFS (4, 3Rfs)
            dlSPVZ.RfsOdvodZamestnavatel = 4.75
            dlSPVZ.RfsOdvodZamestnavatelZnizeny = 4.75
        End If

        If dlSPVZ.OdvodPreStat Is Nothing Then dlSPVZ.OdvodPreStat = dlStat
        '-------------------------------------------------------------------
        '2022
        dlDatum = #1/1/2022#
        dlSPVZ = uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", dlDatum))

        If dlSPVZ Is Nothing Then
            dlSPVZ = New tSocPoistovnaOdvody(uow) With {.PlatnostOd = dlDatum}
            dlSPVZ.NpMinimalnyVZ = 0.0D
            ' 7931 is the 2022 value. The purge after the 2023 block keeps a 2022 row with this
            ' value and removes only 2022 rows carrying 8477.
            dlSPVZ.NpMaximalnyVZ = 7931
            dlSPVZ.NpOdvodZamestnanec = 1.4D
            dlSPVZ.NpOdvodZamestnavatel = 1.4D
            dlSPVZ.NpOdvodZamestnanecZnizeny = 1.4D
            dlSPVZ.NpOdvodZamestnavatelZnizeny = 1.4D
            dlSPVZ.SpMinimalnyVZ = 0.0D
            dlSPVZ.SpMaximalnyVZ = 7931
            dlSPVZ.SpOdvodZamestnanec = 4
            dlSPVZ.SpOdvodZamestnavatel = 14.0D
            dlSPVZ.SpOdvodZamestnanecZnizeny = 4.0D
            dlSPVZ.SpOdvodZamestnavatelZnizeny = 14.0D
            dlSPVZ.IpMinimalnyVZ = 0.0D
            dlSPVZ.IpMaximalnyVZ = 7931
            dlSPVZ.IpOdvodZamestnanec = 3.0D
            dlSPVZ.IpOdvodZamestnavatel = 3.0D
            dlSPVZ.IpOdvodZamestnanecZnizeny = 3.0D
            dlSPVZ.IpOdvodZamestnavatelZnizeny = 3.0D
            dlSPVZ.PvnMinimalnyVZ = 0.0D
            dlSPVZ.PvnMaximalnyVZ = 7931
            dlSPVZ.PvnOdvodZamestnanec = 1.0D
            dlSPVZ.PvnOdvodZamestnavatel = 1.0D
            dlSPVZ.PvnOdvodZamestnanecZnizeny = 1.0D
            dlSPVZ.PvnOdvodZamestnavatelZnizeny = 1.0D
            dlSPVZ.UpMinimalnyVZ = 0.0D
            dlSPVZ.UpMaximalnyVZ = 0.0D
            dlSPVZ.UpOdvodZamestnavatel = 0.8D
            dlSPVZ.UpOdvodZamestnavatelZnizeny = 0.8D
            dlSPVZ.GpMinimalnyVZ = 0.0D
            dlSPVZ.GpMaximalnyVZ = 7931
            dlSPVZ.GpOdvodZamestnavatel = 0.25D
            dlSPVZ.GpOdvodZamestnavatelZnizeny = 0.25D
            dlSPVZ.RfsMinimalnyVZ = 0
            dlSPVZ.RfsMaximalnyVZ = 7931 'RFS (4, 3Rfs)
            dlSPVZ.RfsOdvodZamestnavatel = 4.75
            dlSPVZ.RfsOdvodZamestnavatelZnizeny = 4.75
        End If

        If dlSPVZ.OdvodPreStat Is Nothing Then dlSPVZ.OdvodPreStat = dlStat


        '-------------------------------------------------------------------
        '2023
        '-------------------------------------------------------------------
        dlSPVZ = uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", #1/1/2023#))

        If dlSPVZ Is Nothing Then
            ' From 2023 the whole row is built in one object initializer with the same fields and
            ' rates as earlier years; only the shared maximum differs. Double literals such as 1.4
            ' and 0.25 reach Decimal properties through implicit conversion, which keeps at most
            ' 15 significant digits, so they arrive as 1.4 and 0.25.
            dlSPVZ = New tSocPoistovnaOdvody(uow) _
            With {.PlatnostOd = #1/1/2023#,
            .NpMinimalnyVZ = 0, .NpMaximalnyVZ = 8477, .NpOdvodZamestnanec = 1.4, .NpOdvodZamestnavatel = 1.4, .NpOdvodZamestnanecZnizeny = 1.4, .NpOdvodZamestnavatelZnizeny = 1.4,
            .SpMinimalnyVZ = 0, .SpMaximalnyVZ = 8477, .SpOdvodZamestnanec = 4, .SpOdvodZamestnavatel = 14.0, .SpOdvodZamestnanecZnizeny = 4.0, .SpOdvodZamestnavatelZnizeny = 14.0,
            .IpMinimalnyVZ = 0.0, .IpMaximalnyVZ = 8477, .IpOdvodZamestnanec = 3.0, .IpOdvodZamestnavatel = 3.0, .IpOdvodZamestnanecZnizeny = 3.0, .IpOdvodZamestnavatelZnizeny = 3.0,
            .PvnMinimalnyVZ = 0.0, .PvnMaximalnyVZ = 8477, .PvnOdvodZamestnanec = 1.0, .PvnOdvodZamestnavatel = 1.0, .PvnOdvodZamestnanecZnizeny = 1.0, .PvnOdvodZamestnavatelZnizeny = 1.0,
            .UpMinimalnyVZ = 0.0, .UpMaximalnyVZ = 0.0, .UpOdvodZamestnavatel = 0.8, .UpOdvodZamestnavatelZnizeny = 0.8,
            .GpMinimalnyVZ = 0.0, .GpMaximalnyVZ = 8477, .GpOdvodZamestnavatel = 0.25, .GpOdvodZamestnavatelZnizeny = 0.25,
            .RfsMinimalnyVZ = 0, .RfsMaximalnyVZ = 8477, .RfsOdvodZamestnavatel = 4.75, .RfsOdvodZamestnavatelZnizeny = 4.75}
        End If

        ' Same state fill-in as the earlier years, run for new and existing rows.
        If dlSPVZ.OdvodPreStat Is Nothing Then dlSPVZ.OdvodPreStat = dlStat

        '-------------------------------------------------------------------
        'zaznamy roku 2022 s hodnotami roku 2023
        Dim dlZdravOdvodeci As ObneDor.Fw.Data.XPCollectionSun(Of tSocPoistovnaOdvody)
        ' dlDatum is set only for the purge query below; the 2023 to 2025 lookups pass their dates
        ' as literals.
        dlDatum = #1/1/2022#

        ' Selects tSocPoistovnaOdvody rows whose PlatnostOd date is 1 January 2022 and whose
        ' NpMaximalnyVZ equals 8477, the 2023 value. Both conditions are needed so a 2022 row
        ' holding 7931 is kept. Column names come from tSocPoistovnaOdvody.Table, and the sort
        ' array is empty.
        dlZdravOdvodeci = New XPCollectionSun(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse(String.Format("GetDate({0})=? And {1}=?", tSocPoistovnaOdvody.Table.PlatnostOd, tSocPoistovnaOdvody.Table.NpMaximalnyVZ), dlDatum, 8477D), New SortProperty() {})
        ' The Count check skips Delete when nothing matches. The deletion is written by the commit
        ' at the end of the social section, together with the yearly rows.
        If dlZdravOdvodeci.Count > 0 Then uow.Delete(dlZdravOdvodeci)

        '-------------------------------------------------------------------
        '2024
        '-------------------------------------------------------------------
        dlSPVZ = uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", #1/1/2024#))

        If dlSPVZ Is Nothing Then
            ' 9128 for every prefix with a maximum in 2024, written only when the row is created.
            dlSPVZ = New tSocPoistovnaOdvody(uow) _
            With {.PlatnostOd = #1/1/2024#,
            .NpMinimalnyVZ = 0, .NpMaximalnyVZ = 9128, .NpOdvodZamestnanec = 1.4, .NpOdvodZamestnavatel = 1.4, .NpOdvodZamestnanecZnizeny = 1.4, .NpOdvodZamestnavatelZnizeny = 1.4,
            .SpMinimalnyVZ = 0, .SpMaximalnyVZ = 9128, .SpOdvodZamestnanec = 4, .SpOdvodZamestnavatel = 14.0, .SpOdvodZamestnanecZnizeny = 4.0, .SpOdvodZamestnavatelZnizeny = 14.0,
            .IpMinimalnyVZ = 0.0, .IpMaximalnyVZ = 9128, .IpOdvodZamestnanec = 3.0, .IpOdvodZamestnavatel = 3.0, .IpOdvodZamestnanecZnizeny = 3.0, .IpOdvodZamestnavatelZnizeny = 3.0,
            .PvnMinimalnyVZ = 0.0, .PvnMaximalnyVZ = 9128, .PvnOdvodZamestnanec = 1.0, .PvnOdvodZamestnavatel = 1.0, .PvnOdvodZamestnanecZnizeny = 1.0, .PvnOdvodZamestnavatelZnizeny = 1.0,
            .UpMinimalnyVZ = 0.0, .UpMaximalnyVZ = 0.0, .UpOdvodZamestnavatel = 0.8, .UpOdvodZamestnavatelZnizeny = 0.8,
            .GpMinimalnyVZ = 0.0, .GpMaximalnyVZ = 9128, .GpOdvodZamestnavatel = 0.25, .GpOdvodZamestnavatelZnizeny = 0.25,
            .RfsMinimalnyVZ = 0, .RfsMaximalnyVZ = 9128, .RfsOdvodZamestnavatel = 4.75, .RfsOdvodZamestnavatelZnizeny = 4.75}
        End If

        If dlSPVZ.OdvodPreStat Is Nothing Then dlSPVZ.OdvodPreStat = dlStat

        '-------------------------------------------------------------------
        '2025
        '-------------------------------------------------------------------
        dlSPVZ = uow.FindObject(Of tSocPoistovnaOdvody)(CriteriaOperator.Parse("GetDate(PlatnostOd)=?", #1/1/2025#))

        If dlSPVZ Is Nothing Then
            ' 15730 for 2025, the last social row seeded; a later year needs its own block in this
            ' pattern.
            dlSPVZ = New tSocPoistovnaOdvody(uow) _
            With {.PlatnostOd = #1/1/2025#,
            .NpMinimalnyVZ = 0, .NpMaximalnyVZ = 15730, .NpOdvodZamestnanec = 1.4, .NpOdvodZamestnavatel = 1.4, .NpOdvodZamestnanecZnizeny = 1.4, .NpOdvodZamestnavatelZnizeny = 1.4,
            .SpMinimalnyVZ = 0, .SpMaximalnyVZ = 15730, .SpOdvodZamestnanec = 4, .SpOdvodZamestnavatel = 14.0, .SpOdvodZamestnanecZnizeny = 4.0, .SpOdvodZamestnavatelZnizeny = 14.0,
            .IpMinimalnyVZ = 0.0, .IpMaximalnyVZ = 15730, .IpOdvodZamestnanec = 3.0, .IpOdvodZamestnavatel = 3.0, .IpOdvodZamestnanecZnizeny = 3.0, .IpOdvodZamestnavatelZnizeny = 3.0,
            .PvnMinimalnyVZ = 0.0, .PvnMaximalnyVZ = 15730, .PvnOdvodZamestnanec = 1.0, .PvnOdvodZamestnavatel = 1.0, .PvnOdvodZamestnanecZnizeny = 1.0, .PvnOdvodZamestnavatelZnizeny = 1.0,
            .UpMinimalnyVZ = 0.0, .UpMaximalnyVZ = 0.0, .UpOdvodZamestnavatel = 0.8, .UpOdvodZamestnavatelZnizeny = 0.8,
            .GpMinimalnyVZ = 0.0, .GpMaximalnyVZ = 15730, .GpOdvodZamestnavatel = 0.25, .GpOdvodZamestnavatelZnizeny = 0.25,
            .RfsMinimalnyVZ = 0, .RfsMaximalnyVZ = 15730, .RfsOdvodZamestnavatel = 4.75, .RfsOdvodZamestnavatelZnizeny = 4.75}
        End If

        ' The last state fill-in of the section, for the 2025 row.
        If dlSPVZ.OdvodPreStat Is Nothing Then dlSPVZ.OdvodPreStat = dlStat


        ' dlSPVZ refers to the 2025 row here; the earlier yearly rows are written by the following
        ' commit as objects of uow.
        dlSPVZ.Save()
        dlSP.Save()
        ' Commits all social rows, their state links and the 2022 purge together, before the tax
        ' office record is looked up.
        uow.CommitChanges()

        'Financny urad
        Dim dlFS As tFinancnaSprava = uow.FindObject(Of tFinancnaSprava)(CriteriaOperator.Parse("Nazov=?", "Finančná správa - daňová sekcia"))
        ' The tFinancnaSprava row is keyed by its Nazov literal and touched only when missing. An
        ' existing row keeps every stored field and gets no state link here.
        If dlFS Is Nothing Then
            dlFS = New tFinancnaSprava(uow)
            dlFS.IdOrganizacie = "du"
            dlFS.Nazov = "Finančná správa - daňová sekcia"
            dlFS.KonstantnySymbol = "1744"  '1744 - vsetko
            dlFS.Save()
            ' This commit runs only in the creation branch; with an existing row nothing from this
            ' section is pending.
            uow.CommitChanges()
        End If

        'nove vsetko tu 01022013
        Dim dlSaz As tPamDanSadzba

        ' Years run from 2009 through 2025 inclusive. Any later year is never seeded; adding one
        ' needs a higher bound and, unless the flat Case Else bracket is meant, its own Case.
        Dim dlRok As Integer = 2009
        While dlRok <= 2025
            ' The Select picks the bracket layout per year. 2015 to 2025 get two Mesačná and two
            ' Ročná brackets rewritten on every run; 2013 and 2014 get two Mesačná brackets
            ' written only on creation; 2009 to 2012 fall to Case Else with one flat Mesačná
            ' bracket.
            Select Case dlRok
                Case 2025
                    ' The 2025 lookups build the same TypDane, Rok and PercentoDane criteria as
                    ' the years below but take the property names from tPamDanSadzba.Table.
                    ' Because PercentoDane is part of the key, each year holds at most one row per
                    ' type and PercentoDane that this code finds.
                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ? AND {2} = ?", tPamDanSadzba.Table.TypDane, tPamDanSadzba.Table.Rok, tPamDanSadzba.Table.PercentoDane), EnumTypDane.Mesačná, dlRok, 19))
                    ' A new row gets only TypDane and Rok here; PercentoDane is assigned a few
                    ' lines later, which is what lets this lookup find the row on the next run.
                    If dlSaz Is Nothing Then dlSaz = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Mesačná, .Rok = dlRok}
                    dlSaz.ZakladDaneOd = 0.01
                    ' The 19 bracket ends one cent below the start of the 25 bracket, 4036.79 and
                    ' 4036.80, so every amount in whole cents falls in exactly one bracket.
                    dlSaz.ZakladDaneDo = 4036.79
                    dlSaz.CiastkaDane = 0
                    dlSaz.PercentoDane = 19

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ? AND {2} = ?", tPamDanSadzba.Table.TypDane, tPamDanSadzba.Table.Rok, tPamDanSadzba.Table.PercentoDane), EnumTypDane.Mesačná, dlRok, 25))
                    If dlSaz Is Nothing Then dlSaz = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Mesačná, .Rok = dlRok}
                    dlSaz.ZakladDaneOd = 4036.8
                    ' 9999999999 acts as the open upper end of the 25 bracket in every year and
                    ' also of the flat Case Else bracket.
                    dlSaz.ZakladDaneDo = 9999999999D
                    ' CiastkaDane of the upper bracket equals the lower bracket's top times 0.19:
                    ' 4036.79 × 0.19 = 766.9901, stored as 766.99.
                    dlSaz.CiastkaDane = 766.99
                    dlSaz.PercentoDane = 25

                    ' The Ročná brackets of the same year repeat the two-row pattern with yearly
                    ' amounts and the same 19 and 25 values.
                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ? AND {2} = ?", tPamDanSadzba.Table.TypDane, tPamDanSadzba.Table.Rok, tPamDanSadzba.Table.PercentoDane), EnumTypDane.Ročná, dlRok, 19))
                    If dlSaz Is Nothing Then dlSaz = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Ročná, .Rok = dlRok}
                    dlSaz.ZakladDaneOd = 0.01
                    dlSaz.ZakladDaneDo = 48441.43
                    dlSaz.CiastkaDane = 0
                    dlSaz.PercentoDane = 19

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ? AND {2} = ?", tPamDanSadzba.Table.TypDane, tPamDanSadzba.Table.Rok, tPamDanSadzba.Table.PercentoDane), EnumTypDane.Ročná, dlRok, 25))
                    If dlSaz Is Nothing Then dlSaz = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Ročná, .Rok = dlRok}
                    dlSaz.ZakladDaneOd = 48441.44
                    dlSaz.ZakladDaneDo = 9999999999D
                    ' Here the product is kept with all its decimals: 48441.43 × 0.19 = 9203.8717.
                    dlSaz.CiastkaDane = 9203.8717
                    dlSaz.PercentoDane = 25

                Case 2024
                    ' From 2024 down the criteria string names the properties literally instead of
                    ' through tPamDanSadzba.Table.
                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, dlRok, 19))
                    If dlSaz Is Nothing Then dlSaz = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Mesačná, .Rok = dlRok}
                    dlSaz.ZakladDaneOd = 0.01
                    dlSaz.ZakladDaneDo = 3961.5
                    dlSaz.CiastkaDane = 0
                    dlSaz.PercentoDane = 19

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, dlRok, 25))
                    If dlSaz Is Nothing Then dlSaz = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Mesačná, .Rok = dlRok}
                    dlSaz.ZakladDaneOd = 3961.51
                    dlSaz.ZakladDaneDo = 9999999999D
                    ' 3961.50 × 0.19 = 752.685, stored to three decimals.
                    dlSaz.CiastkaDane = 752.685
                    dlSaz.PercentoDane = 25

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, dlRok, 19))
                    If dlSaz Is Nothing Then dlSaz = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Ročná, .Rok = dlRok}
                    dlSaz.ZakladDaneOd = 0.01
                    dlSaz.ZakladDaneDo = 47537.98
                    dlSaz.CiastkaDane = 0
                    dlSaz.PercentoDane = 19

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, dlRok, 25))
                    If dlSaz Is Nothing Then dlSaz = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Ročná, .Rok = dlRok}
                    dlSaz.ZakladDaneOd = 47537.99
                    dlSaz.ZakladDaneDo = 9999999999D
                    ' 47537.98 × 0.19 = 9032.2162.
                    dlSaz.CiastkaDane = 9032.2162
                    dlSaz.PercentoDane = 25

                Case 2023
                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, dlRok, 19))
                    If dlSaz Is Nothing Then dlSaz = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Mesačná, .Rok = dlRok}
                    dlSaz.ZakladDaneOd = 0.01
                    dlSaz.ZakladDaneDo = 3453.79
                    dlSaz.CiastkaDane = 0
                    dlSaz.PercentoDane = 19

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, dlRok, 25))
                    If dlSaz Is Nothing Then dlSaz = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Mesačná, .Rok = dlRok}
                    dlSaz.ZakladDaneOd = 3453.8
                    dlSaz.ZakladDaneDo = 9999999999D
                    ' 3453.79 × 0.19 = 656.2201.
                    dlSaz.CiastkaDane = 656.2201
                    dlSaz.PercentoDane = 25

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, dlRok, 19))
                    If dlSaz Is Nothing Then dlSaz = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Ročná, .Rok = dlRok}
                    dlSaz.ZakladDaneOd = 0.01
                    dlSaz.ZakladDaneDo = 41445.46
                    dlSaz.CiastkaDane = 0
                    dlSaz.PercentoDane = 19

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, dlRok, 25))
                    If dlSaz Is Nothing Then dlSaz = New tPamDanSadzba(uow) With {.TypDane = EnumTypDane.Ročná, .Rok = dlRok}
                    dlSaz.ZakladDaneOd = 41445.47
                    dlSaz.ZakladDaneDo = 9999999999D
                    ' 41445.46 × 0.19 = 7874.6374.
                    dlSaz.CiastkaDane = 7874.6374
                    dlSaz.PercentoDane = 25

                Case 2022
                    ' From 2022 down a new row is filled by separate assignments instead of an
                    ' initializer; TypDane and Rok end up set the same way.
                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, dlRok, 19))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Mesačná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 0.01
                    dlSaz.ZakladDaneDo = 3212.75
                    dlSaz.CiastkaDane = 0
                    dlSaz.PercentoDane = 19

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, dlRok, 25))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Mesačná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 3212.75
                    dlSaz.ZakladDaneDo = 9999999999D
                    ' 3212.75 × 0.19 = 610.4225.
                    dlSaz.CiastkaDane = 610.4225
                    dlSaz.PercentoDane = 25

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, dlRok, 19))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Ročná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 0.01
                    dlSaz.ZakladDaneDo = 38553
                    dlSaz.CiastkaDane = 0
                    dlSaz.PercentoDane = 19

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, dlRok, 25))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Ročná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 38553.01
                    dlSaz.ZakladDaneDo = 9999999999D
                    ' 38553 × 0.19 = 7325.07.
                    dlSaz.CiastkaDane = 7325.07
                    dlSaz.PercentoDane = 25

                Case 2021
                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, dlRok, 19))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Mesačná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 0.01
                    dlSaz.ZakladDaneDo = 3165.16
                    dlSaz.CiastkaDane = 0
                    dlSaz.PercentoDane = 19

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, dlRok, 25))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Mesačná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 3165.17
                    dlSaz.ZakladDaneDo = 9999999999D
                    ' 3165.16 × 0.19 = 601.3804, stored as 601.38.
                    dlSaz.CiastkaDane = 601.38
                    dlSaz.PercentoDane = 25

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, dlRok, 19))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Ročná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 0.01
                    dlSaz.ZakladDaneDo = 37981.94
                    dlSaz.CiastkaDane = 0
                    dlSaz.PercentoDane = 19

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, dlRok, 25))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Ročná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 37981.95
                    dlSaz.ZakladDaneDo = 9999999999D
                    dlSaz.CiastkaDane = 7216.5705
                    dlSaz.PercentoDane = 25

                Case 2020
                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, dlRok, 19))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Mesačná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 0.01
                    dlSaz.ZakladDaneDo = 3096.94
                    dlSaz.CiastkaDane = 0
                    dlSaz.PercentoDane = 19

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, dlRok, 25))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Mesačná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 3096.95
                    dlSaz.ZakladDaneDo = 9999999999D
                    ' 3096.94 × 0.19 = 588.4186; the stored 588.41 keeps only the first two
                    ' decimals.
                    dlSaz.CiastkaDane = 588.41
                    dlSaz.PercentoDane = 25

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, dlRok, 19))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Ročná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 0.01
                    dlSaz.ZakladDaneDo = 37163.36
                    dlSaz.CiastkaDane = 0
                    dlSaz.PercentoDane = 19

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, dlRok, 25))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Ročná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 37163.37
                    dlSaz.ZakladDaneDo = 9999999999D
                    ' 37163.36 × 0.19 = 7061.0384.
                    dlSaz.CiastkaDane = 7061.0384
                    dlSaz.PercentoDane = 25

                Case 2019
                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, dlRok, 19))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Mesačná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 0.01
                    dlSaz.ZakladDaneDo = 3021.35
                    dlSaz.CiastkaDane = 0
                    dlSaz.PercentoDane = 19

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, dlRok, 25))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Mesačná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 3021.36
                    dlSaz.ZakladDaneDo = 9999999999D
                    ' 3021.35 × 0.19 = 574.0565, stored as 574.05.
                    dlSaz.CiastkaDane = 574.05
                    dlSaz.PercentoDane = 25

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, dlRok, 19))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Ročná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 0.01
                    dlSaz.ZakladDaneDo = 36256.38
                    dlSaz.CiastkaDane = 0
                    dlSaz.PercentoDane = 19

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, dlRok, 25))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Ročná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 36256.39
                    dlSaz.ZakladDaneDo = 9999999999D
                    ' 36256.38 × 0.19 = 6888.7122, stored as 6888.71.
                    dlSaz.CiastkaDane = 6888.71
                    dlSaz.PercentoDane = 25

                Case 2018
                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, dlRok, 19))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Mesačná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 0.01
                    dlSaz.ZakladDaneDo = 2939.01
                    dlSaz.CiastkaDane = 0
                    dlSaz.PercentoDane = 19

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, dlRok, 25))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Mesačná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 2939.02
                    dlSaz.ZakladDaneDo = 9999999999D
                    ' 2939.01 × 0.19 = 558.4119, stored as 558.41.
                    dlSaz.CiastkaDane = 558.41
                    dlSaz.PercentoDane = 25

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, dlRok, 19))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Ročná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 0.01
                    dlSaz.ZakladDaneDo = 35268.06
                    dlSaz.CiastkaDane = 0
                    dlSaz.PercentoDane = 19

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, dlRok, 25))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Ročná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 35268.07
                    dlSaz.ZakladDaneDo = 9999999999D
                    ' 35268.06 × 0.19 = 6700.9314, stored as 6700.93.
                    dlSaz.CiastkaDane = 6700.93
                    dlSaz.PercentoDane = 25

                ' The three years share one set of values, but each loop pass supplies its own
                ' dlRok, so every year still gets its own four rows.
                Case 2015, 2016, 2017
                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, dlRok, 19))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Mesačná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 0.01
                    dlSaz.ZakladDaneDo = 2918.53
                    dlSaz.CiastkaDane = 0
                    dlSaz.PercentoDane = 19

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Mesačná, dlRok, 25))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Mesačná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 2918.54
                    dlSaz.ZakladDaneDo = 9999999999D
                    ' 2918.53 × 0.19 = 554.5207, stored as 554.52.
                    dlSaz.CiastkaDane = 554.52
                    dlSaz.PercentoDane = 25

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, dlRok, 19))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Ročná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 0.01
                    dlSaz.ZakladDaneDo = 35022.31
                    dlSaz.CiastkaDane = 0
                    dlSaz.PercentoDane = 19

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND PercentoDane = ?", EnumTypDane.Ročná, dlRok, 25))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Ročná
                        dlSaz.Rok = dlRok
                    End If
                    dlSaz.ZakladDaneOd = 35022.32
                    dlSaz.ZakladDaneDo = 9999999999D
                    ' 35022.31 × 0.19 = 6654.2389, stored as 6654.23.
                    dlSaz.CiastkaDane = 6654.23
                    dlSaz.PercentoDane = 25

                Case 2014
                    ' For 2014 the key is the pair of bracket bounds instead of PercentoDane, and
                    ' only Mesačná rows are seeded. Every value is set inside the creation branch,
                    ' so an existing 2014 row is never rewritten. The bounds and amounts match
                    ' those used for 2015 to 2017.
                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND ZakladDaneOd = ? AND ZakladDaneDo = ?", EnumTypDane.Mesačná, dlRok, 0.01, 2918.53))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Mesačná
                        dlSaz.Rok = dlRok

                        dlSaz.ZakladDaneOd = 0.01
                        dlSaz.ZakladDaneDo = 2918.53
                        dlSaz.CiastkaDane = 0
                        dlSaz.PercentoDane = 19
                    End If

                    ' The upper bracket is found by its exact bounds, 2918.54 and 9999999999; a
                    ' row stored with any other bounds is not matched, and a new one is created
                    ' beside it.
                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND ZakladDaneOd = ? AND ZakladDaneDo = ?", EnumTypDane.Mesačná, dlRok, 2918.54, 9999999999))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Mesačná
                        dlSaz.Rok = dlRok
                        dlSaz.ZakladDaneOd = 2918.54
                        dlSaz.ZakladDaneDo = 9999999999D
                        dlSaz.CiastkaDane = 554.52
                        dlSaz.PercentoDane = 25
                    End If

                Case 2013
                    ' 2013 uses the same bounds-keyed, create-only pattern with its own values.
                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND ZakladDaneOd = ? AND ZakladDaneDo = ?", EnumTypDane.Mesačná, dlRok, 0.01, 2866.81))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Mesačná
                        dlSaz.Rok = dlRok
                        dlSaz.ZakladDaneOd = 0.01
                        dlSaz.ZakladDaneDo = 2866.81
                        dlSaz.CiastkaDane = 0
                        dlSaz.PercentoDane = 19
                    End If

                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ? AND ZakladDaneOd = ? AND ZakladDaneDo = ?", EnumTypDane.Mesačná, dlRok, 2866.82, 9999999999))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Mesačná
                        dlSaz.Rok = dlRok
                        dlSaz.ZakladDaneOd = 2866.82
                        dlSaz.ZakladDaneDo = 9999999999D
                        ' 2866.81 × 0.19 = 544.6939, stored as 544.69.
                        dlSaz.CiastkaDane = 544.69
                        dlSaz.PercentoDane = 25
                    End If

                Case Else
                    ' Covers 2009 to 2012: one Mesačná row per year keyed only by type and year,
                    ' holding a single 19 bracket from 0.01 to 9999999999 with CiastkaDane 0,
                    ' written only when missing.
                    dlSaz = uow.FindObject(Of tPamDanSadzba)(CriteriaOperator.Parse("TypDane = ? AND Rok = ?", EnumTypDane.Mesačná, dlRok))
                    If dlSaz Is Nothing Then
                        dlSaz = New tPamDanSadzba(uow)
                        dlSaz.TypDane = EnumTypDane.Mesačná
                        dlSaz.Rok = dlRok
                        dlSaz.ZakladDaneOd = 0.01
                        dlSaz.ZakladDaneDo = 9999999999D
                        dlSaz.CiastkaDane = 0
                        dlSaz.PercentoDane = 19
                    End If
            End Select

            ' dlSaz is whichever bracket the branch handled last; the year's other brackets are
            ' still written by the commit because they were created or loaded through uow.
            dlSaz.Save()
            ' Committing once per year means each finished year stays written even if a later
            ' year's lookup or commit throws.
            uow.CommitChanges()

            dlRok = dlRok + 1
        End While

    End Sub
   End Class
End Namespace
