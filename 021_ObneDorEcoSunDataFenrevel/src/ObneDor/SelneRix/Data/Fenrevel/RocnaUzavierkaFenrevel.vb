' Carries one year's inventory and trading data into another year's data set. Card, catalog, state
' and settings tables are copied or reset by SQL statements prepared through PripravSQLRiadok.
' Open orders, price offers, production orders, payment kinds and purchases are instead cloned
' object by object through XPO units of work. SpracujRocne sends insert mode to Inserty and update
' mode to Updaty, and each brackets its statements between two Update_Z_Uzivo_OnlyZmenene calls,
' first with Vypnut set and then cleared. Reverse closures (JeReverznaUzavierka) are limited by
' the FENREVEL flags and refuse purchase transfer while purchases are switched on, and the public
' option fields must be set before processing starts.
Imports ObneDor.EcoSun.Data.Fenrevel
Imports System.Linq
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.ExtensionsString
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.Enumy

Namespace Global.ObneDor.EcoSun.Data.Fenrevel
''' <summary>
''' Year-closure variant that adds card, catalog and document transfer to RocnaUzavierkaBase,
''' reusing its source and target data, year strings and SQL preparation.
''' </summary>
Public Class RocnaUzavierkaFenrevel
    Inherits RocnaUzavierkaBase

    ''' <summary>
    '''používa počiatočné stavy kariet, tj. NIE "std stav"
    ''' </summary>
    Public PociatocneStavyKartyNenulovystav As Boolean = True
    ''' <summary>
    ''' When true, Updaty adds a filter so only rows whose opening value is null or differs from the
    ''' source year-end value are updated, and those rows also get TrebaPrepocet set to 1.
    ''' </summary>
    Public LenZmenene As Boolean = True
    ''' <summary>
    ''' Read only by DajWhereParamsNeprenasatKarty. When true, that method adds a Stav12-based
    ''' filter to the tKarta insert in Inserty.
    ''' </summary>
    Public NeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju As Boolean = False

    ''' <summary>
    ''' Read only by DajWhereParamsNeprenasatKatalogy. When true, the tKatalog insert gets a Stav12
    ''' filter plus a NOT EXISTS check against the target year's tKarta.
    ''' </summary>
    Public NeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty As Boolean = False

    ''' <summary>
    ''' Gates both purchase methods in a forward closure. When false, PripravPrenosNakupov and
    ''' PrenesNakupy return without touching purchases; it has no effect on a reverse closure.
    ''' </summary>
    Public Property PrenasatNakupy As Boolean = True

    ''' <summary>
    ''' Prepares the purchase transfer by marking it in progress for the target year. The actual
    ''' copy is done by PrenesNakupy; each method opens its own pair of units of work.
    ''' </summary>
    Public Sub PripravPrenosNakupov()
        ' Source and target units of work are disposed when the Using blocks end, including when
        ' the validation exception below is thrown.
        Using UowZdroj As New UnitOfWorkSelneRix(oAplikaciaDataZdroj)
            Using UowCiel As New UnitOfWorkSelneRix(oAplikaciaDataCiel)
                ' A reverse closure never marks a transfer. It only fails when the purchase
                ' service is on in either year, and otherwise returns quietly.
                If JeReverznaUzavierka Then
                    If NakupySluzba.Zapnute(UowZdroj) OrElse NakupySluzba.Zapnute(UowCiel) Then
                        Throw New ExceptionValidaciaCommit(
                            "Reverznú inicializáciu rokov s aktívnymi nákupmi nemožno vykonať bežným kopírovaním kariet.")
                    End If
                    Return
                End If

                If Not PrenasatNakupy Then Return
                ' RokCiel is held as a string, so a non-numeric target year makes CInt throw
                ' before anything is marked.
                NakupySluzba.OznacRozpracovanyPrenos(UowZdroj, UowCiel, CInt(RokCiel))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Performs the forward purchase transfer into the target year, under the same reverse and
    ''' PrenasatNakupy guards as PripravPrenosNakupov.
    ''' </summary>
    Public Sub PrenesNakupy()
        Using UowZdroj As New UnitOfWorkSelneRix(oAplikaciaDataZdroj)
            Using UowCiel As New UnitOfWorkSelneRix(oAplikaciaDataCiel)
                If JeReverznaUzavierka Then
                    If NakupySluzba.Zapnute(UowZdroj) OrElse NakupySluzba.Zapnute(UowCiel) Then
                        Throw New ExceptionValidaciaCommit("Nákupy používajú dopredný ročný prenos, nie reverzné kopírovanie kariet.")
                    End If
                    Return
                End If

                If Not PrenasatNakupy Then Return
                NakupySluzba.PrenesDoRoka(UowZdroj, UowCiel, CInt(RokCiel))
            End Using
        End Using
    End Sub


    ''' <summary>
    ''' The target application data comes first and the source second, and both are passed to the
    ''' base in that same order.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaDataDo As AplikaciaData, ByVal lAplikaciaDataZ As AplikaciaData, ByVal lRokZdroj As String, ByVal lRokCiel As String)
        MyBase.New(lAplikaciaDataDo, lAplikaciaDataZ, lRokZdroj, lRokCiel)
        ' Sets the log path used for this closure's logging in place of whatever the base
        ' constructor set.
        Me.CestaSuboruLog = "RocnaOasis"
    End Sub

    ''' <summary>
    ''' The base processing for the mode runs first, then this class adds its own tables. Modes
    ''' other than the two listed get only the base behaviour.
    ''' </summary>
    Public Overrides Sub SpracujRocne(ByVal rezim As eRocnaRezim)
        MyBase.SpracujRocne(rezim)

        Select Case rezim
            Case eRocnaRezim.Insert_Oid_Z_Uzivo
                Inserty()
            Case eRocnaRezim.Update_Z_Uzivo_OnlyZmenene
                Updaty()
        End Select
    End Sub
    ''' <summary>
    ''' pre dané stĺpce vráti update na 0
    ''' </summary>
    Private Function dajQueryNulujuceStlpce(nazvyStlpcov As String()) As String
        ' Builds a comma-separated assignment list; for example {"Prijem","Vydaj"} gives
        ' "Prijem=c:0,Vydaj=c:0". An empty array yields an empty string, because TrimEnd leaves
        ' nothing to strip.
        Dim queryUpdateStlpce = ""
        For Each stlpec In nazvyStlpcov
            queryUpdateStlpce &= $"{stlpec}=c:0,"
        Next
        Return queryUpdateStlpce.TrimEnd(","c)
    End Function

    ''' <summary>
    ''' Resets or rolls forward values in the already inserted target rows. A reverse closure with
    ''' Vsetko or Karty set zeroes all movement and period columns. A forward closure with
    ''' PociatocneStavyKartyNenulovystav set copies year-end values into the opening columns.
    ''' </summary>
    Private Sub Updaty()

        ' This ParametreSql is reused for every statement below, so each step overwrites
        ' UpdateStlpce. Where stays set until it is cleared explicitly.
        Dim parametreSql = New ParametreSql
        parametreSql.Vypnut = True
        ' Paired with the call at the end of the method, which repeats it with Vypnut false. Every
        ' statement prepared between the two runs with Vypnut true.
        PripravSQLRiadok(Nothing, eRocnaSqlCmd.Update_Z_Uzivo_OnlyZmenene, parametreSql)

        '300815
        If JeReverznaUzavierka Then
            '050724
            If Not (ReverznaUzavierkaParams.FENREVEL.Vsetko OrElse ReverznaUzavierkaParams.FENREVEL.Karty) Then
            Else
                Dim lZoznam As Type()
                ' Every one of these seven types receives the same set of zeroing updates in the
                ' loop below, one PripravSQLRiadok call per column group.
                lZoznam = New Type() {GetType(tKarta), GetType(tKatalog), GetType(tKartaStavPripad), GetType(tKartaStavOrganizacia), GetType(tKartaStavVyrobnyPrikaz),
                                      GetType(tKartaStavSarza), GetType(tKartaStavPozicia)}

                For Each type In lZoznam
                    ' Each group is sent as a separate Update_Stlpce statement. For example, the
                    ' first becomes "Prijem=c:0,Vydaj=c:0,VydajDenny=c:0" for the current type.
                    parametreSql.UpdateStlpce = dajQueryNulujuceStlpce(New String() {"Prijem", "Vydaj", "VydajDenny"})
                    PripravSQLRiadok(type, eRocnaSqlCmd.Update_Stlpce, parametreSql)

                    parametreSql.UpdateStlpce = dajQueryNulujuceStlpce(New String() {"Stav00", "Stav01", "Stav02", "Stav03", "Stav04", "Stav05", "Stav06",
                                                                           "Stav07", "Stav08", "Stav09", "Stav10", "Stav11", "Stav12"})
                    PripravSQLRiadok(type, eRocnaSqlCmd.Update_Stlpce, parametreSql)

                    parametreSql.UpdateStlpce = dajQueryNulujuceStlpce(New String() {"PE01", "PE02", "PE03", "PE04", "PE05", "PE06", "PE07", "PE08", "PE09", "PE10",
                                                                          "PE11", "PE12"})
                    PripravSQLRiadok(type, eRocnaSqlCmd.Update_Stlpce, parametreSql)

                    parametreSql.UpdateStlpce = dajQueryNulujuceStlpce(New String() {"VE01", "VE02", "VE03", "VE04", "VE05", "VE06", "VE07", "VE08", "VE09", "VE10",
                                                                          "VE11", "VE12"})
                    PripravSQLRiadok(type, eRocnaSqlCmd.Update_Stlpce, parametreSql)

                    parametreSql.UpdateStlpce = dajQueryNulujuceStlpce(New String() {"PI01", "PI02", "PI03", "PI04", "PI05", "PI06", "PI07", "PI08", "PI09", "PI10",
                                                                          "PI11", "PI12"})
                    PripravSQLRiadok(type, eRocnaSqlCmd.Update_Stlpce, parametreSql)

                    parametreSql.UpdateStlpce = dajQueryNulujuceStlpce(New String() {"VI01", "VI02", "VI03", "VI04", "VI05", "VI06", "VI07", "VI08", "VI09", "VI10",
                                                                          "VI11", "VI12"})
                    PripravSQLRiadok(type, eRocnaSqlCmd.Update_Stlpce, parametreSql)

                    parametreSql.UpdateStlpce = dajQueryNulujuceStlpce(New String() {"PIOP01", "PIOP02", "PIOP03", "PIOP04", "PIOP05", "PIOP06", "PIOP07", "PIOP08", "PIOP09", "PIOP10",
                                                                          "PIOP11", "PIOP12"})
                    PripravSQLRiadok(type, eRocnaSqlCmd.Update_Stlpce, parametreSql)

                    parametreSql.UpdateStlpce = dajQueryNulujuceStlpce(New String() {"SumaPE01", "SumaPE02", "SumaPE03", "SumaPE04", "SumaPE05", "SumaPE06", "SumaPE07", "SumaPE08", "SumaPE09", "SumaPE10",
                                                                          "SumaPE11", "SumaPE12"})
                    PripravSQLRiadok(type, eRocnaSqlCmd.Update_Stlpce, parametreSql)

                    parametreSql.UpdateStlpce = dajQueryNulujuceStlpce(New String() {"SumaPIOP01", "SumaPIOP02", "SumaPIOP03", "SumaPIOP04", "SumaPIOP05", "SumaPIOP06", "SumaPIOP07", "SumaPIOP08", "SumaPIOP09", "SumaPIOP10",
                                                                          "SumaPIOP11", "SumaPIOP12"})
                    PripravSQLRiadok(type, eRocnaSqlCmd.Update_Stlpce, parametreSql)

                    parametreSql.UpdateStlpce = dajQueryNulujuceStlpce(New String() {"SumaVE01", "SumaVE02", "SumaVE03", "SumaVE04", "SumaVE05", "SumaVE06", "SumaVE07", "SumaVE08", "SumaVE09", "SumaVE10",
                                                                          "SumaVE11", "SumaVE12"})
                    PripravSQLRiadok(type, eRocnaSqlCmd.Update_Stlpce, parametreSql)

                    parametreSql.UpdateStlpce = dajQueryNulujuceStlpce(New String() {"Trzba01", "Trzba02", "Trzba03", "Trzba04", "Trzba05", "Trzba06", "Trzba07", "Trzba08", "Trzba09", "Trzba10",
                                                                          "Trzba11", "Trzba12"})
                    PripravSQLRiadok(type, eRocnaSqlCmd.Update_Stlpce, parametreSql)

                    parametreSql.UpdateStlpce = dajQueryNulujuceStlpce(New String() {"Marza01", "Marza02", "Marza03", "Marza04", "Marza05", "Marza06",
                                                                          "Marza07", "Marza08", "Marza09", "Marza10", "Marza11", "Marza12"})
                    PripravSQLRiadok(type, eRocnaSqlCmd.Update_Stlpce, parametreSql)

                    parametreSql.UpdateStlpce = dajQueryNulujuceStlpce(New String() {"A_Hodnota00", "A_Hodnota01", "A_Hodnota02", "A_Hodnota03", "A_Hodnota04", "A_Hodnota05", "A_Hodnota06", "A_Hodnota07", "A_Hodnota08", "A_Hodnota09", "A_Hodnota10",
                                                                          "A_Hodnota11", "A_Hodnota12"})
                    PripravSQLRiadok(type, eRocnaSqlCmd.Update_Stlpce, parametreSql)

                    parametreSql.UpdateStlpce = dajQueryNulujuceStlpce(New String() {"B_Hodnota00", "B_Hodnota01", "B_Hodnota02", "B_Hodnota03", "B_Hodnota04", "B_Hodnota05", "B_Hodnota06", "B_Hodnota07", "B_Hodnota08", "B_Hodnota09", "B_Hodnota10",
                                                                          "B_Hodnota11", "B_Hodnota12"})
                    PripravSQLRiadok(type, eRocnaSqlCmd.Update_Stlpce, parametreSql)

                    parametreSql.UpdateStlpce = dajQueryNulujuceStlpce(New String() {"ON01", "ON02", "ON03", "ON04", "ON05", "ON06", "ON07", "ON08", "ON09", "ON10",
                                                                          "ON11", "ON12"})
                    PripravSQLRiadok(type, eRocnaSqlCmd.Update_Stlpce, parametreSql)

                Next

                ' These three columns are zeroed on tKarta only, after the loop, because they are
                ' not part of the shared column groups.
                parametreSql.UpdateStlpce = dajQueryNulujuceStlpce(New String() {"Rezervovane", "VolneObjd", "Kontrahovane"})
                PripravSQLRiadok(GetType(tKarta), eRocnaSqlCmd.Update_Stlpce, parametreSql)

                ' Both average-price series, 00 through 12, are zeroed on tKatalog only.
                Dim a0 = New String() {"CenaPriem00", "CenaPriem01", "CenaPriem02", "CenaPriem03", "CenaPriem04", "CenaPriem05", "CenaPriem06", "CenaPriem07", "CenaPriem08", "CenaPriem09",
                                       "CenaPriem10", "CenaPriem11", "CenaPriem12"}
                parametreSql.UpdateStlpce = dajQueryNulujuceStlpce(a0)
                PripravSQLRiadok(GetType(tKatalog), eRocnaSqlCmd.Update_Stlpce, parametreSql)

                Dim a1 = New String() {"CenaPriemBezON00", "CenaPriemBezON01", "CenaPriemBezON02", "CenaPriemBezON03", "CenaPriemBezON04", "CenaPriemBezON05", "CenaPriemBezON06", "CenaPriemBezON07", "CenaPriemBezON08", "CenaPriemBezON09",
                                       "CenaPriemBezON10", "CenaPriemBezON11", "CenaPriemBezON12"}
                parametreSql.UpdateStlpce = dajQueryNulujuceStlpce(a1)
                PripravSQLRiadok(GetType(tKatalog), eRocnaSqlCmd.Update_Stlpce, parametreSql)

            End If
        Else
            ' Forward closure. The opening value Stav00 takes the source year-end Stav12 and the
            ' twelve monthly states are cleared. For example, a card ending with Stav12 = 40
            ' starts the new year with Stav00 = 40 and Stav01…Stav12 = 0.
            If Me.PociatocneStavyKartyNenulovystav Then
                '281014
                ' kopírovanie začiatkov kariet, kopíruje sa koncoročný stav
                parametreSql.UpdateStlpce = String.Format(
                    "{0}={1},{2}=c:0,{3}=c:0,{4}=c:0,{5}=c:0,{6}=c:0,{7}=c:0,{8}=c:0,{9}=c:0,{10}=c:0,{11}=c:0,{12}=c:0,{13}=c:0",
                    "Stav00", "Stav12", "Stav01", "Stav02", "Stav03", "Stav04", "Stav05", "Stav06", "Stav07", "Stav08",
                    "Stav09", "Stav10", "Stav11", "Stav12")

                ' 300415
                parametreSql.UpdateStlpce &= String.Format(",{0}={1}", "OznacX", "OznacX")

                If Me.LenZmenene Then
                    parametreSql.UpdateStlpce &= String.Format(",{0}=c:1", "TrebaPrepocet")
                    ' Compares target alias a with source alias b. A card whose target Stav00 is
                    ' 40 and whose source Stav12 is 40 is skipped; one with a null Stav00 or a
                    ' different value is updated and flagged with TrebaPrepocet.
                    parametreSql.Where = String.Format("a.{0} IS NULL or a.{1}<>b.{2}", "Stav00", "Stav00", "Stav12")
                End If

                PripravSQLRiadok(GetType(tKarta), eRocnaSqlCmd.Update_Stlpce, parametreSql)

                ' The trailing comma joins the price list to the state list appended next. The
                ' result starts
                ' "CenaPriem00=CenaPriem12,CenaPriemBezON00=CenaPriemBezON12,Stav00=Stav12,…".
                parametreSql.UpdateStlpce = String.Format("{0}={1},{2}={3},", "CenaPriem00", "CenaPriem12",
                                                          "CenaPriemBezON00",
                                                          "CenaPriemBezON12")
                parametreSql.UpdateStlpce &=
                    String.Format("{0}={1},{2}=c:0,{3}=c:0,{4}=c:0,{5}=c:0,{6}=c:0,{7}=c:0,{8}=c:0,{9}=c:0,{10}=c:0,{11}=c:0,{12}=c:0,{13}=c:0",
                    "Stav00", "Stav12", "Stav01", "Stav02", "Stav03", "Stav04", "Stav05", "Stav06", "Stav07", "Stav08", "Stav09",
                    "Stav10", "Stav11", "Stav12")

                If Me.LenZmenene Then
                    parametreSql.UpdateStlpce &= String.Format(",{0}=c:1", "TrebaPrepocet")
                    parametreSql.Where = String.Format("a.{0} IS NULL or a.{1}<>b.{2}", "CenaPriem00", "CenaPriem00", "CenaPriem12")
                End If

                PripravSQLRiadok(GetType(tKatalog), eRocnaSqlCmd.Update_Stlpce, parametreSql)
                ' Where is cleared so the five state tables below are updated without the card or
                ' catalog filter.
                parametreSql.Where = Nothing

                ' The same roll-forward string is rebuilt for each state table. Each assigns
                ' Stav00 from Stav12 and zeroes the months, with no change-only filter.
                parametreSql.UpdateStlpce = String.Format(
                    "{0}={1},{2}=c:0,{3}=c:0,{4}=c:0,{5}=c:0,{6}=c:0,{7}=c:0,{8}=c:0,{9}=c:0,{10}=c:0,{11}=c:0,{12}=c:0,{13}=c:0",
                    "Stav00", "Stav12", "Stav01", "Stav02", "Stav03", "Stav04", "Stav05", "Stav06", "Stav07", "Stav08",
                    "Stav09", "Stav10", "Stav11", "Stav12")
                PripravSQLRiadok(GetType(tKartaStavPripad), eRocnaSqlCmd.Update_Stlpce, parametreSql)

                parametreSql.UpdateStlpce = String.Format(
                    "{0}={1},{2}=c:0,{3}=c:0,{4}=c:0,{5}=c:0,{6}=c:0,{7}=c:0,{8}=c:0,{9}=c:0,{10}=c:0,{11}=c:0,{12}=c:0,{13}=c:0",
                    "Stav00", "Stav12", "Stav01", "Stav02", "Stav03", "Stav04", "Stav05", "Stav06", "Stav07", "Stav08",
                    "Stav09", "Stav10", "Stav11", "Stav12")
                PripravSQLRiadok(GetType(tKartaStavOrganizacia), eRocnaSqlCmd.Update_Stlpce, parametreSql)

                parametreSql.UpdateStlpce = String.Format(
                    "{0}={1},{2}=c:0,{3}=c:0,{4}=c:0,{5}=c:0,{6}=c:0,{7}=c:0,{8}=c:0,{9}=c:0,{10}=c:0,{11}=c:0,{12}=c:0,{13}=c:0",
                    "Stav00", "Stav12", "Stav01", "Stav02", "Stav03", "Stav04", "Stav05", "Stav06", "Stav07", "Stav08",
                    "Stav09", "Stav10", "Stav11", "Stav12")
                PripravSQLRiadok(GetType(tKartaStavVyrobnyPrikaz), eRocnaSqlCmd.Update_Stlpce, parametreSql)

                parametreSql.UpdateStlpce = String.Format(
                    "{0}={1},{2}=c:0,{3}=c:0,{4}=c:0,{5}=c:0,{6}=c:0,{7}=c:0,{8}=c:0,{9}=c:0,{10}=c:0,{11}=c:0,{12}=c:0,{13}=c:0",
                    "Stav00", "Stav12", "Stav01", "Stav02", "Stav03", "Stav04", "Stav05", "Stav06", "Stav07", "Stav08",
                    "Stav09", "Stav10", "Stav11", "Stav12")
                PripravSQLRiadok(GetType(tKartaStavSarza), eRocnaSqlCmd.Update_Stlpce, parametreSql)

                parametreSql.UpdateStlpce = String.Format(
                    "{0}={1},{2}=c:0,{3}=c:0,{4}=c:0,{5}=c:0,{6}=c:0,{7}=c:0,{8}=c:0,{9}=c:0,{10}=c:0,{11}=c:0,{12}=c:0,{13}=c:0",
                    "Stav00", "Stav12", "Stav01", "Stav02", "Stav03", "Stav04", "Stav05", "Stav06", "Stav07", "Stav08",
                    "Stav09", "Stav10", "Stav11", "Stav12")
                PripravSQLRiadok(GetType(tKartaStavPozicia), eRocnaSqlCmd.Update_Stlpce, parametreSql)
            End If
        End If

        ' UpdateStlpce is emptied before the closing call so no column list leaks into it.
        parametreSql.UpdateStlpce = String.Empty
        parametreSql.Vypnut = False
        PripravSQLRiadok(Nothing, eRocnaSqlCmd.Update_Z_Uzivo_OnlyZmenene, parametreSql)
    End Sub

    ''' <summary>
    ''' Prepares insert statements for the target year, copying table groups in dependency order.
    ''' Type groups always run in a forward closure; a reverse closure runs the groups whose
    ''' FENREVEL flag is set, or all of them when Vsetko is set.
    ''' </summary>
    Private Sub Inserty()
        ' A reverse closure counts as a full closure only when FENREVEL.Vsetko is set; otherwise only
        ' the groups whose own flag is set are copied.
        Dim lJeRiadnaRocnaUzavierka = Not JeReverznaUzavierka OrElse (JeReverznaUzavierka AndAlso ReverznaUzavierkaParams.FENREVEL.Vsetko) '030822 rev2
        ' As in Updaty, the opening call runs with Vypnut true and the final call at the end of
        ' the method clears it.
        Dim parametreSql As New ParametreSql With {.Vypnut = True}
        PripravSQLRiadok(Nothing, eRocnaSqlCmd.Update_Z_Uzivo_OnlyZmenene, parametreSql)
        ' ==========================================================

        '300815
        If lJeRiadnaRocnaUzavierka OrElse
            (JeReverznaUzavierka AndAlso ReverznaUzavierkaParams.FENREVEL.TypyDokladov) Then PripravSQLRiadok(GetType(tDokladTyp))

        If lJeRiadnaRocnaUzavierka OrElse
            (JeReverznaUzavierka AndAlso ReverznaUzavierkaParams.FENREVEL.Karty) Then
            ' Component, relation and group tables are prepared before tKarta, in this fixed
            ' order.
            PripravSQLRiadok(GetType(tKomponentar))
            PripravSQLRiadok(GetType(tKomponentarAlternativa))
            PripravSQLRiadok(GetType(tOrganizaciaRelacia))
            PripravSQLRiadok(GetType(tKartaSkupina))
            PripravSQLRiadok(GetType(tSkupinovaKarta))

            ' The optional card filter is built into parametreSql by
            ' DajWhereParamsNeprenasatKarty. Where is cleared straight afterwards because the
            ' catalog helper throws if it finds Where already set.
            PripravSQLRiadok(GetType(tKarta), , DajWhereParamsNeprenasatKarty(parametreSql))
            parametreSql.Where = String.Empty
            PripravSQLRiadok(GetType(tKatalogParameter))
            PripravSQLRiadok(GetType(tKartaFifo))
            PripravSQLRiadok(GetType(tKategoriaKarty1))
            PripravSQLRiadok(GetType(tKategoriaKarty2))
            PripravSQLRiadok(GetType(tKategoriaKarty3))
            PripravSQLRiadok(GetType(tKategoriaKarty4))
            PripravSQLRiadok(GetType(tKategoriaKarty5))
            PripravSQLRiadok(GetType(tTovarOdberatelZlava))

            ' Catalogs are inserted after cards, so the NOT EXISTS check in the catalog filter can
            ' see target-year tKarta rows.
            PripravSQLRiadok(GetType(tKatalog), , DajWhereParamsNeprenasatKatalogy(parametreSql), , "Cislo")
            ' Cleared again so later table inserts run without the catalog filter.
            parametreSql.Where = String.Empty

            OdstranKartyBezKatalogov()

            ' Remaining unit, component-group, store and EAN tables are prepared after catalogs
            ' and before the card state tables.
            PripravSQLRiadok(GetType(tMjPV))
            PripravSQLRiadok(GetType(tKomponentSkupina))
            PripravSQLRiadok(GetType(tSklad))
            PripravSQLRiadok(GetType(tEANKarty))

            PripravSQLRiadok(GetType(tKartaStavPripad))
            PripravSQLRiadok(GetType(tKartaStavOrganizacia))

            ' ak je inicializácia prvého roka, vynulujú sa korekcie stavu
            If InicializaciaRoka = eInicializaciaRoka.InicializaciaPrvehoRoka Then
                Dim queryUpdateStlpce = Me.dajQueryNulujuceStlpce(New String() {"KorekciaStavu", "KorekciaStavu2", "KorekciaStavu3", "KorekciaStavu4"})
                parametreSql.UpdateStlpce = queryUpdateStlpce
                PripravSQLRiadok(GetType(tKartaStavOrganizacia), eRocnaSqlCmd.Update_Stlpce, parametreSql)
                ' UpdateStlpce is emptied so the following plain inserts carry no column list.
                parametreSql.UpdateStlpce = String.Empty
            End If

            PripravSQLRiadok(GetType(tKartaStavVyrobnyPrikaz))
            PripravSQLRiadok(GetType(tKartaStavSarza))
            PripravSQLRiadok(GetType(tKartaStavPozicia))

        End If


        ' Register, department, settings, price-list, posting, shift and operation tables are
        ' copied only in a forward or full reverse closure, never in a partial reverse one.
        If lJeRiadnaRocnaUzavierka Then
            PripravSQLRiadok(GetType(CashRegister))
            PripravSQLRiadok(GetType(tDepartment))
            PripravSQLRiadok(GetType(tDepartmentSkupina))
            PripravSQLRiadok(GetType(tNastaveniaSelneRixGlobalRocna))
            PripravSQLRiadok(GetType(tNastaveniaOasisUzivatel))
            PripravSQLRiadok(GetType(tNastaveniaShopGlobal))
            PripravSQLRiadok(GetType(tNastaveniaShopUzivatel))
            PripravSQLRiadok(GetType(tNastaveniaShopSkupina))

            PripravSQLRiadok(GetType(tPokladna))
            PripravSQLRiadok(GetType(tCiselnyRad))
            PripravSQLRiadok(GetType(tDphPlneniePreTyp))
            PripravSQLRiadok(GetType(tGenZberParametre))
            PripravSQLRiadok(GetType(tCennik))
            PripravSQLRiadok(GetType(tCennikPolozka))
            PripravSQLRiadok(GetType(tCennikOrganizacia))
            PripravSQLRiadok(GetType(tPredkontaciaOasis))
            PripravSQLRiadok(GetType(tSmennost))
            PripravSQLRiadok(GetType(tVykonovaNorma))
            PripravSQLRiadok(GetType(tZmena))
            PripravSQLRiadok(GetType(tBjZmena))
            PripravSQLRiadok(GetType(tVyrobnaOperacia))

            ' 031114
            If Me.SQLType = eSQLEngineType.Advantage Then
                parametreSql.Where = String.Format(" NOT ISNULL({0})", "Katalog")
            ElseIf Me.SQLType = eSQLEngineType.SqlServerCE40 Then
                parametreSql.Where = String.Format(" ({0}) IS NOT NULL", "Katalog")
            ElseIf Me.SQLType = eSQLEngineType.SqlServer Then
                parametreSql.Where = String.Format("AND t1.{0} IS NOT NULL", "Katalog")
            End If

            ' The attachment table is the only insert here that names Insert_Z_Uzivo explicitly
            ' together with the filter set just above.
            PripravSQLRiadok(GetType(tPrilohaRocna), eRocnaSqlCmd.Insert_Z_Uzivo, parametreSql)
        End If

        ' ==========================================================
        parametreSql.Vypnut = False
        PripravSQLRiadok(Nothing, eRocnaSqlCmd.Update_Z_Uzivo_OnlyZmenene, parametreSql)
    End Sub

    ''' <summary>
    ''' Asking for tKarta also passes the storable, non-storable, consignment and packaging card
    ''' types to the base. Every other type goes to the base alone, without extra tables.
    ''' </summary>
    Public Overrides Function DajTabulku(ltypeTable As Type, ParamArray pPlusDalsieTabulky() As Type) As tSunTabulka
        If ltypeTable = GetType(tKarta) Then
            Return MyBase.DajTabulku(ltypeTable, New Type() {GetType(tKartaSkladova), GetType(tKartaNeskladova), GetType(tKartaKomis), GetType(tKartaObal)})
        Else
            Return MyBase.DajTabulku(ltypeTable)
        End If
    End Function

    ''' <summary>
    ''' For tKarta and tKatalog, every occurrence of TrebaPrepocet in the select list becomes the
    ''' literal 1, so inserted rows arrive flagged. For example, "Oid,TrebaPrepocet" becomes
    ''' "Oid,1".
    ''' </summary>
    Public Overrides Sub UpravZoznamStlpcovSelect(ByRef zoznamStlpcovSelect As String, lptTabulka As tSunTabulka)
        If lptTabulka.NazovTabulky = "tKatalog" Or lptTabulka.NazovTabulky = "tKarta" Then
            zoznamStlpcovSelect = zoznamStlpcovSelect.Replace("TrebaPrepocet", "1")
        End If
    End Sub

    Public Sub PrenesPlatidla()
        ' All payment kinds are read from the source into a list first, so target commits inside
        ' the loop do not disturb the source query.
        Dim ldPlatidla = (From platidlo In New XPQuery(Of tDruhPlatidla)(Me.UowZdroj)).ToList

        For Each platidlo In ldPlatidla

            ' A target payment kind counts as the same when both Kod and DruhPlatidla match. A
            ' duplicate pair in the source is therefore cloned only once.
            Dim clon = DirectCast(Me.UowCiel.FindObject(Of tDruhPlatidla)(CriteriaOperator.Parse(String.Format("{0}=? and {1}=?", "Kod", "DruhPlatidla"), platidlo.Kod, platidlo.DruhPlatidla)), tDruhPlatidla)
            If clon Is Nothing Then
                clon = New tDruhPlatidla(Me.UowCiel)
                ' A new target object takes the source properties and is committed at once. Each
                ' payment kind is saved separately, so a failure leaves earlier ones stored.
                clon.ImportPropertyFrom(platidlo, False)
                Me.UowCiel.CommitChanges()
            Else
                ' An existing target entry is changed only to fill a missing account. The account
                ' is resolved in the target unit of work from the source record's account, and an
                ' already set account is never overwritten.
                If clon.Ucet Is Nothing AndAlso platidlo.Ucet IsNot Nothing Then
                    clon.Ucet = Me.UowCiel.GetObjectByOid(Of tUcetAnalytika)(platidlo.Ucet)
                    Me.UowCiel.CommitChanges()
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clones the open orders into the target year one by one, marks each source order Preneseny,
    ''' and reports progress around the loop.
    ''' </summary>
    Public Sub PrenesObjednavky()
        Dim qd = New XPQuery(Of tDokladOPF)(Me.UowZdroj)
        Dim vyberDokladov = From qdoklady In qd Select qdoklady
        Dim lstOidDokladov As List(Of Guid)

        ' In VB, And binds tighter than Or. An order is chosen when Vybavena is none of V, + or N,
        ' or when it is already Preneseny, or when its type is a standing order. For example,
        ' Vybavena "V" with Preneseny false and a non-standing type is left out.
        vyberDokladov = From doklad In vyberDokladov Where doklad.Vybavena <> "V" And doklad.Vybavena <> "+" And doklad.Vybavena <> "N" Or doklad.Preneseny OrElse doklad.Typ.TrvalaObjednavka

        ' Standing orders survive the filter only when the first year is being initialised; any
        ' other run drops them.
        If Not InicializaciaRoka = eInicializaciaRoka.InicializaciaPrvehoRoka Then
            vyberDokladov = From d In vyberDokladov Where Not d.Typ.TrvalaObjednavka
        End If

        ' Only the Oids are materialised, and each order is reloaded inside the loop. A key that
        ' no longer resolves is skipped by the Nothing check.
        lstOidDokladov = (From doklady In vyberDokladov Select doklady.Oid).ToList

        Dim nazovStlpcov As String = String.Empty
        Dim kopirovatVsetky As Boolean
        Dim lstNazvyAktualizovanychStlpcov As New List(Of String)
        Dim poradoveCislo% = 0
        Dim aktualizovatOIdenty As Boolean = False
        Dim extensionOasis = 0
        Dim zaciatokRoka As Date = Date.MinValue


        ' A calendar year supplies a numeric year for building its first-day date. Otherwise the
        ' year-start date of the target period is kept for the standing-order date below.
        If CType(Me.UowCiel.AplikaciaData, AplikaciaBase).ROT.AppRok.JeKalendarny Then
            extensionOasis = CInt(CType(Me.UowCiel.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok)
        Else
            zaciatokRoka = CType(Me.UowCiel.AplikaciaData, AplikaciaBase).ROT.AppRok.RokuZaciatok
        End If

        Dim pocetDokladov = lstOidDokladov.Count

        ImportPriebeh($"Priebeh aktualizácie objednávok ", String.Empty, (pocetDokladov + 1).ToString(), -1, True, False)

        For Each oidDokladu In lstOidDokladov
            poradoveCislo = poradoveCislo + 1
            aktualizovatOIdenty = False
            Dim objektPreCopy As tDokladOPF
            Dim objektPoCopy As tDokladOPF
            objektPreCopy = DirectCast(Me.UowZdroj.GetObjectByKey(Of tDokladOPF)(oidDokladu), tDokladOPF)

            If objektPreCopy IsNot Nothing Then
                ImportPriebeh(String.Format("{1} - {0} ({2}/{3})", objektPreCopy.CisloOBJ, DirectCast(objektPreCopy, tDokladFenrevelShop).Organizacia?.Nazov, poradoveCislo, pocetDokladov), "Objednávka", String.Empty, poradoveCislo, False, False)

                ' CloneRocna creates the copy in the target unit of work. kopirovatVsetky, the
                ' column list and nazovStlpcov are shared by every iteration.
                objektPoCopy = DirectCast(ClonerHelper.CloneRocna(kopirovatVsetky, lstNazvyAktualizovanychStlpcov, Me.UowZdroj, objektPreCopy,
                                                                  Me.UowCiel, nazovStlpcov), tDokladOPF)

                ' The flag is raised before the commit and lowered right after it, so it is set
                ' only while the copy is being saved.
                objektPoCopy.NeklonujDoDalsiehoRoku = True

                ' ZdrojRok records where the order first came from. A fresh copy gets the source
                ' year, and an order carried before keeps the source's existing ZdrojRok across
                ' repeated closures.
                If objektPoCopy.ZdrojRok Is Nothing Then
                    objektPoCopy.ZdrojRok = CType(Me.UowZdroj.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok
                Else
                    If objektPreCopy.ZdrojRok IsNot Nothing Then
                        objektPoCopy.ZdrojRok = objektPreCopy.ZdrojRok
                    End If
                End If


                objektPoCopy.NastavVeciRocnejUzavierky(objektPreCopy, objektPoCopy)

                objektPoCopy.AktualizaciaVybavenosti()

                ' A standing order is re-dated to the first day of the target period: the first of
                ' January of the target year for a calendar year, or the period start otherwise.
                If objektPoCopy.Typ?.TrvalaObjednavka = True Then
                    If CType(Me.UowCiel.AplikaciaData, AplikaciaBase).ROT.AppRok.JeKalendarny Then
                        DirectCast(objektPoCopy, tDokladFenrevelShop).Datum = New Date(extensionOasis, 1, 1)
                    Else
                        DirectCast(objektPoCopy, tDokladFenrevelShop).Datum = zaciatokRoka
                    End If
                End If

                ' Only an XPO object cache conflict is caught. It is logged and the target
                ' identity map is dropped after the source commit, so later iterations reload
                ' fresh objects; any other exception stops the transfer.
                Try
                    Me.UowCiel.CommitChanges()
                Catch objectCacheExc As DevExpress.Xpo.Exceptions.ObjectCacheException

                    GlobalDataError.WriteErrorLog(objectCacheExc, Me.UowCiel.AplikaciaData)
                    aktualizovatOIdenty = True
                End Try
                objektPoCopy.NeklonujDoDalsiehoRoku = False
                ' The source is marked Preneseny and committed with its own flag raised, which is
                ' lowered again right after.
                objektPreCopy.NeklonujDoDalsiehoRoku = True
                objektPreCopy.Preneseny = True
                Me.UowZdroj.CommitChanges()
                objektPreCopy.NeklonujDoDalsiehoRoku = False
                If aktualizovatOIdenty Then
                    Me.UowCiel.DropIdentityMap()
                End If

            End If
        Next
        ImportPriebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
    End Sub

    ''' <summary>
    ''' Clones price offers that are templates or still valid after the source year into the target
    ''' year, and marks each source offer Preneseny.
    ''' </summary>
    Public Sub PrenesCenovePonuky()
        Dim lstOidDokladov As List(Of Guid)
        Dim kopirovatVsetky As Boolean
        Dim objektPreCopy As tDokladCPCD
        Dim objektPoCopy As tDokladCPCD
        Dim nazovStlpcov As String
        Dim lstNazvyAktualizovanychStlpcov As List(Of String)
        Dim poradoveCislo As Integer

        If CType(Me.UowZdroj.AplikaciaData, AplikaciaBase).ROT.AppRok.JeKalendarny Then
            Dim Year As Integer = CInt(CType(Me.UowZdroj.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok)
            ' For a calendar year, an offer qualifies when its validity date falls in a later year
            ' than the source year. An offer valid until a day inside the source year is not
            ' carried unless it is a template.
            lstOidDokladov = (From doklad In New XPQuery(Of tDokladCPCD)(Me.UowZdroj) Where doklad.Predloha OrElse doklad.DatumPlatnosti.Year > Year Select doklad.Oid).ToList
        Else
            Dim YearEnd = CType(Me.UowZdroj.AplikaciaData, AplikaciaBase).ROT.AppRok.RokuKoniec
            ' For a non-calendar year the comparison is against the period end date, so an offer
            ' valid up to that exact day is excluded.
            lstOidDokladov = (From doklad In New XPQuery(Of tDokladCPCD)(Me.UowZdroj) Where doklad.Predloha OrElse doklad.DatumPlatnosti > YearEnd Select doklad.Oid).ToList
        End If

        nazovStlpcov = String.Empty
        lstNazvyAktualizovanychStlpcov = New List(Of String)
        poradoveCislo = 0

        ImportPriebeh($"Priebeh aktualizácie cenových ponúk ", String.Empty, (lstOidDokladov.Count + 1).ToString(), -1, True, False)

        For Each oidDokladu In lstOidDokladov
            objektPreCopy = DirectCast(Me.UowZdroj.GetObjectByKey(Of tDokladCPCD)(oidDokladu), tDokladCPCD)
            ' The counter counts list positions, including Oids that no longer load.
            poradoveCislo = poradoveCislo + 1

            If objektPreCopy IsNot Nothing Then
                ImportPriebeh(String.Format("{1} - {0}", objektPreCopy.Cislo, DirectCast(objektPreCopy, tDokladFenrevelShop).Organizacia?.Nazov, poradoveCislo), "Objednávka", String.Empty, poradoveCislo, False, False)

                objektPoCopy = DirectCast(ClonerHelper.CloneRocna(kopirovatVsetky, lstNazvyAktualizovanychStlpcov, Me.UowZdroj, objektPreCopy,
                                                                  Me.UowCiel, nazovStlpcov), tDokladCPCD)
                objektPoCopy.NeklonujDoDalsiehoRoku = True

                ' The same ZdrojRok rule as for orders: a fresh copy gets the source year and an
                ' existing origin is kept.
                If objektPoCopy.ZdrojRok Is Nothing Then
                    objektPoCopy.ZdrojRok = CType(Me.UowZdroj.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok
                Else
                    If objektPreCopy.ZdrojRok IsNot Nothing Then
                        objektPoCopy.ZdrojRok = objektPreCopy.ZdrojRok
                    End If
                End If

                ' Commit exceptions are not caught here, unlike in PrenesObjednavky.
                Me.UowCiel.CommitChanges()
                objektPoCopy.NeklonujDoDalsiehoRoku = False
                objektPreCopy.NeklonujDoDalsiehoRoku = True
                objektPreCopy.Preneseny = True
                Me.UowZdroj.CommitChanges()
                objektPreCopy.NeklonujDoDalsiehoRoku = False
            End If
        Next
        ImportPriebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
    End Sub

    ''' <summary>
    ''' Clones production orders that are not in state V into the target year, together with their
    ''' task tickets, then marks each source order Preneseny.
    ''' </summary>
    Public Sub PrenesVyrobnePrikazy()
        Dim lstOidVyrobnychPrikazov As List(Of Guid)
        Dim lstNazvyAktualizovanychStlpcov As New List(Of String)
        Dim lKopirovatVsetky As Boolean
        Dim nazovStlpcov As String = String.Empty
        ' Starts at 1 and is incremented for every Oid, found or not, so the progress text shows
        ' the list position.
        Dim poradoveCislo% = 1
        Dim objektPreCopy As ProductionOrder
        Dim objektPoCopy As ProductionOrder

        If Me.UowZdroj.AplikaciaData.SpolocneAppData.Rallevik Then
            ' A null Stav is listed explicitly so that orders without a status are transferred.
            ' With the Rallevik setting, orders already marked Preneseny are also included.
            lstOidVyrobnychPrikazov = (From vp In New XPQuery(Of ProductionOrder)(Me.UowZdroj) Where vp.Stav <> "V" OrElse vp.Stav Is Nothing OrElse vp.Preneseny Select vp.Oid).ToList
        Else
            ' Without the Rallevik setting, an order already marked Preneseny is still selected if
            ' its state is not V or is null.
            lstOidVyrobnychPrikazov = (From vp In New XPQuery(Of ProductionOrder)(Me.UowZdroj) Where vp.Stav <> "V" OrElse vp.Stav Is Nothing Select vp.Oid).ToList
        End If

        ImportPriebeh($"Priebeh aktualizácie výrobných príkazov ", String.Empty, (lstOidVyrobnychPrikazov.Count + 1).ToString(), -1, True, False)

        For Each oidVyrobnehoPrikazu In lstOidVyrobnychPrikazov
            objektPreCopy = DirectCast(Me.UowZdroj.GetObjectByKey(Of ProductionOrder)(oidVyrobnehoPrikazu), ProductionOrder)

            If objektPreCopy IsNot Nothing Then
                ImportPriebeh($"{poradoveCislo}/{lstOidVyrobnychPrikazov.Count}: {objektPreCopy.Popis}/{objektPreCopy.Cislo}", "Výrobný príkaz", String.Empty, poradoveCislo, False, False)

                objektPoCopy = CType(ClonerHelper.CloneRocna(lKopirovatVsetky, lstNazvyAktualizovanychStlpcov, Me.UowZdroj, objektPreCopy,
                                                                  Me.UowCiel, nazovStlpcov), ProductionOrder)

                If Me.UowZdroj.AplikaciaData.SpolocneAppData.Rallevik Then
                    ' Under Rallevik, each copied item moves the produced quantity and correction
                    ' into its opening produced quantity. For example, PocStavVyrobene 10,
                    ' Vyrobene 5 and Korekcia_mj 2 become 17 and 0.
                    For Each polozka As tVyrobnyPrikazPol In objektPoCopy.PolozkyVP
                        polozka.PocStavVyrobene += polozka.Vyrobene + polozka.Korekcia_mj
                        polozka.Vyrobene = 0
                    Next
                End If

                ' Tickets are cloned before the target commit below, so they are saved in the same
                ' commit as the order.
                PrenesUkoloveListky(objektPreCopy, objektPoCopy)

                ' Unlike orders and offers, an existing ZdrojovyRok on the copy is left as cloned.
                If objektPoCopy.ZdrojovyRok Is Nothing Then
                    objektPoCopy.ZdrojovyRok = CType(Me.UowZdroj.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok
                End If

                Me.UowCiel.CommitChanges()
                objektPreCopy.Preneseny = True
                ' vypnutím a zapnutím logiky sa zabráni ďalším zápisom do DB pri uložení zdroja
                objektPreCopy.AplikacnaLogikaVypnuta = True
                Me.UowZdroj.CommitChanges()
                objektPreCopy.AplikacnaLogikaVypnuta = False
            End If

            poradoveCislo += 1
        Next
        ImportPriebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
    End Sub
    ''' <summary>
    ''' Prenesú sa všetky úkolové lístky, ktoré sú naviazané na zdrojovom výrobnom príkaze
    ''' </summary>
    ''' <param name="zdrojVyrobnyPrikaz"></param>
    ''' <param name="cielVyrobnyPrikaz"></param>
    Private Sub PrenesUkoloveListky(zdrojVyrobnyPrikaz As ProductionOrder, cielVyrobnyPrikaz As ProductionOrder)
        Dim lstNazvyAktualizovanychStlpcov As New List(Of String)
        Dim nazovStlpcov As String = String.Empty


        ' Each ticket is cloned from the source order's unit of work into the target order's one.
        ' All tickets share one column list and nazovStlpcov.
        For Each ukolovyListok As tUkolovyListok In zdrojVyrobnyPrikaz.UkoloveListky

            Dim listokPoCopy As tUkolovyListok = DirectCast(ClonerHelper.CloneRocna(False, lstNazvyAktualizovanychStlpcov, zdrojVyrobnyPrikaz.Uow, ukolovyListok,
                                                                  cielVyrobnyPrikaz.Uow, nazovStlpcov), tUkolovyListok)

            ' Application logic is turned off on the copy before the ticket is reattached to the
            ' target order. The copy is left in that state and is saved by the caller's commit.
            listokPoCopy.AplikacnaLogikaVypnuta = True
            listokPoCopy.VyrobnyPrikaz = cielVyrobnyPrikaz

        Next

    End Sub

#Region "aby neprenášal karty, ktoré v danom roku nemajú hodnotu"
    ''' <summary>
    ''' Returns the same ParametreSql instance, either unchanged or with Where set to a filter on
    ''' the source year's tKarta table. The caller must clear Where first, or an exception is
    ''' thrown.
    ''' </summary>
    Private Function DajWhereParamsNeprenasatKarty(lParametrePreSql As ParametreSql) As ParametreSql
        If Not NeprenasatKartyKtoreMajuNulovyStavAVNovomRokuNeexistuju Then
            Return lParametrePreSql
        Else
            If lParametrePreSql.Where.IsNotEmpty Then
                Throw New Exception("insert karta - where už bolo nastavené")
            End If

            ' The table alias is built from the source year string, for example tKarta_ followed
            ' by RokZdroj.
            Dim aliasTabulkaZdroj = $"tKarta_{RokZdroj}"

            ' Each engine gets its own syntax: Advantage and SqlServerCE40 start a WHERE clause,
            ' while SqlServer continues an existing one with AND. Any other engine leaves Where as
            ' it was.
            Select Case Me.SQLType
                Case eSQLEngineType.Advantage
                    ' Matches cards whose source year-end state Stav12 is zero or null.
                    lParametrePreSql.Where = $" WHERE {aliasTabulkaZdroj}.Stav12 = 0 OR ISNULL({aliasTabulkaZdroj}.Stav12)"

                Case eSQLEngineType.SqlServer
                    lParametrePreSql.Where = $" AND ({aliasTabulkaZdroj}.Stav12 = 0 OR {aliasTabulkaZdroj}.Stav12 IS NULL)"

                Case eSQLEngineType.SqlServerCE40
                    lParametrePreSql.Where = $" WHERE {aliasTabulkaZdroj}.Stav12 = 0 OR {aliasTabulkaZdroj}.Stav12 IS NULL"
            End Select

            Return lParametrePreSql
        End If
    End Function

    ''' <summary>
    ''' Like the card filter, but a catalog also has to have no card in the target year's tKarta
    ''' pointing to it. Any Where already set raises an exception.
    ''' </summary>
    Private Function DajWhereParamsNeprenasatKatalogy(lParametrePreSql As ParametreSql) As ParametreSql

        If Not NeprenasatKatalogyKtoreMajuNulovyStavAVNovomRokuNeexistujuANemajuKarty Then
            Return lParametrePreSql
        Else
            If lParametrePreSql.Where.IsNotEmpty Then
                Throw New Exception("insert katalóg - where už bolo nastavené")
            Else

                Dim aliasTabulkaZdroj = $"tKatalog_{RokZdroj}"
                Dim aliasTabulkaCiel = $"tKarta_{RokCiel}"

                ' The subquery looks up the target-year card table by Katalog, so it relies on
                ' tKarta having been inserted first, as Inserty does.
                Dim zApcia = $"NOT EXISTS (SELECT Oid FROM {aliasTabulkaCiel} WHERE {aliasTabulkaCiel}.Katalog = {aliasTabulkaZdroj}.Oid) "

                ' As with cards, the clause opens with WHERE or AND depending on the engine. An
                ' engine outside these three leaves Where unchanged.
                Select Case Me.SQLType
                    Case eSQLEngineType.Advantage
                        lParametrePreSql.Where = $" WHERE ({aliasTabulkaZdroj}.Stav12 = 0 OR ISNULL({aliasTabulkaZdroj}.Stav12)) AND {zApcia}"

                    Case eSQLEngineType.SqlServer
                        lParametrePreSql.Where = $" AND ({aliasTabulkaZdroj}.Stav12 = 0 OR {aliasTabulkaZdroj}.Stav12 IS NULL) AND {zApcia}"

                    Case eSQLEngineType.SqlServerCE40
                        lParametrePreSql.Where = $" WHERE ({aliasTabulkaZdroj}.Stav12 = 0 OR {aliasTabulkaZdroj}.Stav12 IS NULL) AND {zApcia}"
                End Select

                Return lParametrePreSql

            End If
        End If
    End Function

    Private Sub OdstranKartyBezKatalogov()
    End Sub
#End Region
End Class
End Namespace
