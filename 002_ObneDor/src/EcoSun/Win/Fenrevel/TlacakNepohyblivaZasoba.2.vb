' Validates a from/to month and year and a set of filter check boxes, then produces the
' RPT_NepohybliveZasoby report from the main collection, or adds a custom entry for it. The
' parameterised constructor fills the date editors and combo boxes and creates the unit of work
' that the grid view passes on. Tlac copies the check boxes into fields and checks the date range
' with DajZoznamPorusenychPravidiel. The main collection is filled and the report prepared only
' when the base Tlac succeeds and no rule is broken.
Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakNepohyblivaZasoba : Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    ''' <summary>
    ''' Unlike the other constructor, this one creates no unit of work.
    ''' </summary>
    Public Sub New()
        Me.AplikaciaData = Me.oAplikaciaWin.AplikaciaData
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        Me.AplikaciaData = Me.oAplikaciaWin.AplikaciaData
        Me.Uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.oAplikaciaWin.AplikaciaData)

        ' The editors can only be filled after InitializeComponent has created them.
        Me.InitializeComponent()

        NastavMesiace(EditMesiacOd)
        NastavRoky(EditRokOd)
        NastavMesiace(EditMesiacDo)
        NastavRoky(EditRokDo)
        NaplnComboBoxy()
        ' The option to ignore the available stock is only shown when the Obvofen setting is on.
        If Not AplikaciaData.SpolocneAppData.Obvofen Then
            BLayoutControlItemIgnorovatDispStav.ContentVisible = False
        End If
    End Sub

    ''' <summary>
    ''' Returns False only when a date part is missing or none of the four inclusion boxes is
    ''' ticked; a broken date rule or a failed base Tlac still returns True.
    ''' </summary>
    Public Overrides Function Tlac(ByVal TypTlace As eGroupNastavenieTlace, ByVal TypDokumentuTlace As eTypTlace) As Boolean
        If EditRokOd.EditValue Is Nothing Or EditMesiacOd.EditValue Is Nothing Or EditRokDo.EditValue Is Nothing Or EditMesiacDo.EditValue Is Nothing Then
            Info.Vystraha("Nekompletný dátum")
            Return False
        End If

        sumarnyPrehlad = CType(BCheckEditSumarnyPrehlad.EditValue, Boolean)
        zahrnutAjVE = CType(BCheckZahrnutAjVE.EditValue, Boolean)
        zahrnutAjVI = CType(BCheckZahrnutAjVI.EditValue, Boolean)
        zahrnutAjPE = CType(BCheckZahrnutAjPE.EditValue, Boolean)
        zahrnutAjPI = CType(BCheckZahrnutAjPI.EditValue, Boolean)
        ignorovatUplnePrazdne = CType(BCheckEditIgnorovatUplnePrazdne.EditValue, Boolean)
        ignorovatKartySnulovymStavom = CType(BCheckEditIgnorovatKartySnulovymStavom.EditValue, Boolean)

        If Not zahrnutAjVE And Not zahrnutAjVI And Not zahrnutAjPE And Not zahrnutAjPI Then
            Info.Vystraha("Musí byť označené aspoň jedno kritérium výberu")
            Return False
        End If

        Dim lob As Date = DajDatumOd()
        Dim hob As Date = DajDatumDo()

        Me.zahrnutAjSPercentomPohybuMenejAko = CType(Me.BCalcEditZahrnutAjSPercenomPod.EditValue, Decimal)


        ' Nothing means no rule is broken; otherwise the returned text becomes the warning shown
        ' below.
        Dim zoznamPorusenychPravidiel As String = DajZoznamPorusenychPravidiel(lob, hob)

        If MyBase.Tlac(TypTlace, TypDokumentuTlace) Then
            If zoznamPorusenychPravidiel Is Nothing Then
                If PripravMainKolekciu(TypTlace) Then
                    PripravReport("RPT_NepohybliveZasoby", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If
            Else
                Dim strNadpis As String = "CHYBA DÁTUMU!"
                MessageBox.Show(zoznamPorusenychPravidiel, strNadpis, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If

        Return True

    End Function

    Public Overrides Sub ChcemPridatVlastne()
        Dim lob As Date = DajDatumOd()
        Dim hob As Date = DajDatumDo()

        Dim zoznamPorusenychPravidiel As String = DajZoznamPorusenychPravidiel(lob, hob)

        ' Adds nothing, and shows no message, unless the node is in the Vlastny state and the date
        ' range breaks no rule.
        If oTlacakTree.TypStav = eTypStav.Vlastny AndAlso zoznamPorusenychPravidiel Is Nothing Then
            MyBase.PridajVlastne(oTlacakTree, "RPT_NepohybliveZasoby")
        End If
    End Sub

    Private Sub ZobrazUdajeTlacovkyVGride()
        Dim druTlacDoGridu As New TlacDoGriduEcoSunWin
        ' Relies on the Uow from the parameterised constructor and on MainCollection, which
        ' PripravMainKolekciu fills.
        Dim pParam As ObneDor.Fw.Win.GridBezTypuParametre = druTlacDoGridu.DajParametreGridu(Uow, ObneDor.Fw.Win.TlacDoGridu.eIndexTlacDoGridu.NepohyblivaZasoba, MyBase.MainCollection)
        Dim fGrid As New ObneDor.Fw.Win.GridBezTypu(Me.oAplikaciaWin, pParam)

        fGrid.ShowDialogSun(Me)
        ' Disposed once the modal dialog returns.
        fGrid.Dispose()
    End Sub

End Class

End Namespace
