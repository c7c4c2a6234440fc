' Prints the ESC reports: it picks a report by the tree node's ParentIndex and, for node 7003,
' builds its own filtered and sorted list of service trips. Tlac fills the report parameter
' object, then calls the base Tlac and PripravMainKolekciu before it hands the report name to
' PripravReport. PoShowGroup does its work only while uzInitializoval is false. It sets the
' current year and month in the EcoSun settings and creates the unit of work that
' PripravMainKolekciu later casts to UnitOfWorkSun. Validator asks for a selected record unless
' the panel is the form's own.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Esc
Public Class TlacakESC1
    Inherits TlacakEcoSun

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Passes the print parameters, tree item and application object to the base before the
    ''' designer builds the controls.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Rutina vypocitava v zavislosti na vyberu v datagrid view a vyplni rutinu a vola ju s parametrami
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        ' The helper gets only the Export button id, and only the first three report cases receive
        ' it.
        Dim oReportHelperEcoSun = New ObneDor.EcoSun.Win.ReportHelperEcoSun(Me, New eIDTlacitka() {eIDTlacitka.Export})
        ' The temp directory is assigned before any report is prepared, so PripravReport can use
        ' it.
        TempDirectory = oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.TempReporty, EnumDefDir.Vytvor)
        Dim ParObj = New ReportParObjEcoSun()
        ' idTlace carries the same ParentIndex that chooses the report below, and the layout comes
        ' from the node's own repx name.
        ParObj.idTlace = oTlacakTree.ParentIndex
        With ParObj
            .RozlozenieReportu = oTlacakTree.NazovRepxVlastne
            .ParamTagRep = Nothing

        End With
        ' A report is prepared only when both the base Tlac and PripravMainKolekciu succeed. A
        ' ParentIndex other than 7001, 7002, 7005 or 7003 prepares nothing, yet the function still
        ' returns True.
        If MyBase.Tlac(odkial, cotlacim) Then
            If PripravMainKolekciu(odkial) Then
                Select Case oTlacakTree.ParentIndex
                    Case 7001
                        PripravReport("rptEscPrikaz", oTlacakTree.NodeNazov, Nothing, Nothing, ParObj,
                            oReportHelperEcoSun, False)
                    Case 7002
                        PripravReport("rptVyuctovanieTuzemska", oTlacakTree.NodeNazov, Nothing, Nothing, ParObj,
                                      oReportHelperEcoSun, False)
                    Case 7005
                        PripravReport("rptVyuctovanieZahranicna2", oTlacakTree.NodeNazov, Nothing, Nothing, ParObj,
                                      oReportHelperEcoSun, False)
                    Case 7003
                        ' Case 7003 switches the collection type to tSluzobnaCesta and prints to
                        ' Excel as objects, passing neither ParObj nor the helper.
                        TypCollection = GetType(tSluzobnaCesta)
                        TypTlacenia = eTypTlaceniaTlacak.ExcelObjektov
                        PripravReport("rptKnihaJazd", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing,
                                      Nothing, False)
                End Select
            End If
        End If
        Return True
    End Function


    Public Overrides Sub ChcemPridatVlastne()

        If oTlacakTree.TypStav = eTypStav.jeVlastny Then
            Dim lIdTlace As String = oTlacakTree.ParentIndex
        End If

    End Sub


    ''' <summary>
    ''' Rutina pripravy Main kolekciu, v podtriedach je zmenena
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        Dim ret As Boolean = MyBase.PripravMainKolekciu(odkial)

        ' This method switches on Index, while Tlac switches on ParentIndex. The 7003 collection
        ' is built even when the base preparation fails. For every other index the result ends up
        ' True on every path.
        If ret OrElse oTlacakTree.Index = 7003 Then
            Select Case oTlacakTree.Index
                Case 7003

                    'Pripravim si SortingGollection
                    Dim oSortingCollection As SortingCollection

                    'Ak je ROZPocKalendarny, vytvorime kriterium Filtra
                    Dim lItem As Integer


                    ' In a calendar year, trips are kept when they have a nonzero km count, a
                    ' vehicle, and a departure whose year equals AppRok.Rok. For Rok N, only
                    ' GetYear(SCOdchod) = N passes.
                    If DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.JeKalendarny Then
                        lItem = CInt(DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok)
                        'Nastavime MainCollection
                        MainCollection = New XPCollectionSunDisplay(Me.Uow, GetType(tSluzobnaCesta),
                             CriteriaOperator.Parse(String.Format("{0}<>? And GetYear({1})=? And Not IsNull({2})",
                                                                  NameOf(tSluzobnaCesta.SCPocetKM),
                                                                  NameOf(tSluzobnaCesta.SCOdchod),
                                                                  NameOf(tSluzobnaCesta.SCVozidlo)), 0, lItem))

                    Else
                        ' In a non-calendar year, the range is half-open: from the start date up
                        ' to the day after the end date. If RokuKoniec falls at 15:00 on the last
                        ' day, .Date gives midnight and AddDays(1) gives the next midnight, so a
                        ' departure at 23:30 that day is still included.
                        Dim oAppRok As AppRok = DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok
                        'Nastavime MainCollection
                        MainCollection = New XPCollectionSunDisplay(Me.Uow, GetType(tSluzobnaCesta),
                             CriteriaOperator.Parse(String.Format("{0}<>? And {1}>=? And {2}<? And Not IsNull({3})",
                                                                  NameOf(tSluzobnaCesta.SCPocetKM),
                                                                  NameOf(tSluzobnaCesta.SCOdchod),
                                                                  NameOf(tSluzobnaCesta.SCOdchod),
                                                                  NameOf(tSluzobnaCesta.SCVozidlo)), 0,
                                                                  oAppRok.RokuZaciatok.Date, oAppRok.RokuKoniec.Date.AddDays(1)))
                    End If

                    ' Trips are sorted first by vehicle name through the SCVozidlo reference and
                    ' then by departure, both ascending.
                    oSortingCollection = New SortingCollection()
                    oSortingCollection.Add(New SortProperty(String.Format("{0}.{1}", NameOf(tSluzobnaCesta.SCVozidlo),
                                                                          NameOf(tVozidlo.VozidloNazov)),
                                                            DevExpress.Xpo.DB.SortingDirection.Ascending))
                    oSortingCollection.Add(New SortProperty(String.Format("{0}", NameOf(tSluzobnaCesta.SCOdchod)),
                                                            DevExpress.Xpo.DB.SortingDirection.Ascending))
                    MainCollection.Sorting = oSortingCollection

                    ret = True
            End Select
        Else
            ret = True
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Rutina ktorá potvrdí, že daný input control je v poriadku (ak treba)
    ''' </summary>
    ''' <returns></returns>
    Public Overrides Function Validator() As Boolean
        Dim ret As Boolean = True

        ' The record check is skipped when JeToMojPanel is true.
        If Not JeToMojPanel() Then
            'Musime kontrolovat , zeby nieco bolo vybrane. Inak je tam -1.
            If Not DataSpolFun.MaHodnotu(Me.BGridLookUpEditZaznam.EditValue) Then
                Info.Vystraha("Vyberte záznam")
                Return False
            End If
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Rutina inicializacie
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub PoShowGroup()
        Me.SuspendLayout()
        If Not uzInitializoval Then
            MyBase.PoShowGroup()
            ' In a calendar year, the settings take the year from AppRok.Rok and the month
            ' straight from the period number.
            If oAplikaciaWin.AplikaciaData.ROT.AppRok.JeKalendarny Then
                DirectCast(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok = CInt(oAplikaciaWin.AplikaciaData.ROT.AppRok.Rok)
                DirectCast(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = oAplikaciaWin.AplikaciaData.ROT.Obdobie
            Else
                Dim oROT As AppRokObdobieTyp = oAplikaciaWin.AplikaciaData.ROT
                ' The period start is used only when Obdobie is between 1 and PocetObdobi. For
                ' Obdobie 0 or a value above PocetObdobi, the start of the year gives the year and
                ' month instead.
                Dim lOdKedyAplikovat = If(oROT.Obdobie >= 1 AndAlso oROT.Obdobie <= oROT.AppRok.PocetObdobi,
                    oROT.AppRok.ZaciatokObdobia(oROT.Obdobie), oROT.AppRok.RokuZaciatok)
                DirectCast(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok = lOdKedyAplikovat.Year
                DirectCast(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = lOdKedyAplikovat.Month
            End If
            ' The unit of work is created after the settings are written. PripravMainKolekciu
            ' casts this Uow to UnitOfWorkSun to read the application year.
            Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

            Select Case oTlacakTree.ParentIndex
                ' For the 7003 report, the KAZUAL layout item is hidden.
                Case 7003
                    LayoutControlItemKAZUAL.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never


            End Select


        End If
    End Sub

End Class
End Namespace
