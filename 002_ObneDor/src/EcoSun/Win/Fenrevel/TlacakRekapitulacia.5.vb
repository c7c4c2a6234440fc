Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakRekapitulacia
    Inherits TlacakEcoSun

#Region "Komponent"
#End Region

#Region "Nastavenie podmienky pre podklad parameter"

#End Region

#Region "Funkcie pre naplnenie sumarizacnych tabuliek"

    ''' <summary>
    ''' Totals movement rows of type Prijem into the VE summary. Unlike the document variant, it
    ''' adds no amount with VAT.
    ''' </summary>
    Private Sub NaplnSumarVEPrePohyb(ByRef rekapitHlavicka As tRekapitulaciaHeader)
        Dim lbaPridaj As Boolean = False
        Dim ls As tRekapitulaciaPohybSumarVE
        Dim DetailNaSumarizaciu As tRekapitulaciaPohyb
        For Each DetailNaSumarizaciu In rekapitHlavicka.rekapitulaciaPohyb
            If (DetailNaSumarizaciu.TypVydaja) = eTypVydajaInt.Prijem Then
                'vyhlada riadok v sumarizacnej tabulke
                '100411 tu som pridal BCheckEditSumarizovatPoTypoch .Checked ale v detailoch sa to nepouziva.
                Dim rokKrit As CriteriaOperator
                ' The checkbox chooses the grouping key. Checked groups by movement code,
                ' unchecked groups by code name. The same choice must drive the three-character
                ' cut below, or lookup and stored code disagree.
                If Me.BCheckEditSumarizovatPoTypoch.Checked Then
                    rokKrit = CriteriaOperator.Parse("TypVydaja = ? And TypPohybuKod = ?", DetailNaSumarizaciu.TypVydaja, DetailNaSumarizaciu.TypPohybuKod)
                Else
                    rokKrit = CriteriaOperator.Parse("TypVydaja = ? And TypPohybuKodNazov = ?", DetailNaSumarizaciu.TypVydaja, DetailNaSumarizaciu.TypPohybuKodNazov)
                End If

                ' InTransaction makes the lookup also see summary rows created earlier in this
                ' loop and not yet saved. Without it, each detail would create its own row instead
                ' of adding to the existing one. The criteria does not include the header, so any
                ' matching VE row in the unit of work is reused.
                ls = Me.Uow.FindObject(Of tRekapitulaciaPohybSumarVE)(PersistentCriteriaEvaluationBehavior.InTransaction, rokKrit)
                'ak nenajde riadok v sumarizacnej tabulke vytvori sa novy
                If ls Is Nothing Then
                    ls = New tRekapitulaciaPohybSumarVE(Me.Uow)
                    ' dna 16.08.2011
                    ls.TypPohybuKod = IIf(Me.BCheckEditSumarizovatPoTypoch.Checked, DetailNaSumarizaciu.TypPohybuKod, DetailNaSumarizaciu.TypPohybuKod.Substring(0, 3)).ToString
                    ls.TypPohybuKodNazov = DetailNaSumarizaciu.TypPohybuKodNazov
                    ls.TypVydaja = DetailNaSumarizaciu.TypVydaja
                    lbaPridaj = True
                End If
                'a sumarizuje udaje do sumarizacnej tabulky
                ls.VPriemernejCene += DetailNaSumarizaciu.VPriemernejCene
                ls.VPredajnejCene += DetailNaSumarizaciu.VPredajnejCene
                ls.Trzba += DetailNaSumarizaciu.Trzba
                'vypocet marze elicit a elicit trzba,mz,zk
                ls.Marza += DetailNaSumarizaciu.Marza
                'trzba = predajna cena elicit zk,mz,e-licit

                If lbaPridaj Then
                    ' The row is added to the header only when it was just created, so each
                    ' summary row appears in the collection once. Rows found again only get their
                    ' amounts increased.
                    rekapitHlavicka.rekapitulaciaPohybSumarVE.Add(ls)
                    lbaPridaj = False
                End If

            End If
        Next
    End Sub

    ''' <summary>
    ''' Totals movement rows of type Vydaj into the VI summary. It adds no amount with VAT.
    ''' </summary>
    Private Sub NaplnSumarVIPrePohyb(ByRef rekapitHlavicka As tRekapitulaciaHeader)
        Dim lbaPridaj As Boolean = False
        Dim ls As tRekapitulaciaPohybSumarVI
        Dim DetailNaSumarizaciu As tRekapitulaciaPohyb
        For Each DetailNaSumarizaciu In rekapitHlavicka.rekapitulaciaPohyb
            If (DetailNaSumarizaciu.TypVydaja) = eTypVydajaInt.Vydaj Then
                'vyhlada riadok v sumarizacnej tabulke
                '100411 tu som pridal BCheckEditSumarizovatPoTypoch .Checked ale v detailoch sa to nepouziva.
                Dim rokKrit As CriteriaOperator
                If Me.BCheckEditSumarizovatPoTypoch.Checked Then
                    rokKrit = CriteriaOperator.Parse("TypVydaja = ? And TypPohybuKod = ?", DetailNaSumarizaciu.TypVydaja, DetailNaSumarizaciu.TypPohybuKod)
                Else
                    rokKrit = CriteriaOperator.Parse("TypVydaja = ? And TypPohybuKodNazov = ?", DetailNaSumarizaciu.TypVydaja, DetailNaSumarizaciu.TypPohybuKodNazov)
                End If

                ' InTransaction is needed so rows created earlier in this loop are found and added
                ' to rather than duplicated. The match ignores the header.
                ls = Me.Uow.FindObject(Of tRekapitulaciaPohybSumarVI)(PersistentCriteriaEvaluationBehavior.InTransaction, rokKrit)
                'ak nenajde riadok v sumarizacnej tabulke vytvori sa novy
                If ls Is Nothing Then
                    ls = New tRekapitulaciaPohybSumarVI(Me.Uow)
                    ' dna 16.08.2011
                    ls.TypPohybuKod = IIf(Me.BCheckEditSumarizovatPoTypoch.Checked, DetailNaSumarizaciu.TypPohybuKod, DetailNaSumarizaciu.TypPohybuKod.Substring(0, 3)).ToString
                    ls.TypPohybuKodNazov = DetailNaSumarizaciu.TypPohybuKodNazov
                    ls.TypVydaja = DetailNaSumarizaciu.TypVydaja
                    lbaPridaj = True
                End If
                'a sumarizuje udaje do sumarizacnej tabulky
                ls.VPriemernejCene += DetailNaSumarizaciu.VPriemernejCene
                ls.VPredajnejCene += DetailNaSumarizaciu.VPredajnejCene
                ls.Trzba += DetailNaSumarizaciu.Trzba
                'vypocet marze elicit a elicit trzba,mz,zk
                ls.Marza += DetailNaSumarizaciu.Marza
                'trzba = predajna cena elicit zk,mz,e-licit

                If lbaPridaj Then
                    rekapitHlavicka.rekapitulaciaPohybSumarVI.Add(ls)
                    lbaPridaj = False
                End If


            End If
        Next
    End Sub


    ''' <summary>
    ''' Only Prijem documents go into VE. VPredajnejCeneSDph is summed here as well.
    ''' </summary>
    Private Sub NaplnSumarVE(ByRef rekapitHlavicka As tRekapitulaciaHeader)
        Dim ls As tRekapitulaciaPohybSumarVE
        Dim lbaPridaj As Boolean = False 'na pomoc pridania noveho riadka
        Dim Detail As tRekapitulaciaDokladVE
        For Each Detail In rekapitHlavicka.rekapitulaciaDokladVE
            'ak je doklad vydaj
            If (Detail.TypVydaja) = eTypVydajaInt.Prijem Then
                'vyhlada riadok v sumarizacnej tabulke
                Dim rokKrit As CriteriaOperator
                If Me.BCheckEditSumarizovatPoTypoch.Checked Then
                    rokKrit = CriteriaOperator.Parse("TypVydaja = ? And TypPohybuKod = ?", Detail.TypVydaja, Detail.TypPohybuKod)
                Else
                    rokKrit = CriteriaOperator.Parse("TypVydaja = ? And TypPohybuKodNazov = ?", Detail.TypVydaja, Detail.TypPohybuKodNazov)
                End If
                ' This writes into the same VE table as NaplnSumarVEPrePohyb. If both run in one
                ' transaction, their amounts add into the same matched rows.
                ls = Me.Uow.FindObject(Of tRekapitulaciaPohybSumarVE)(PersistentCriteriaEvaluationBehavior.InTransaction, rokKrit)
                'ak nenajde riadok v sumarizacnej tabulke vytvori sa novy

                If ls Is Nothing Then
                    ls = New tRekapitulaciaPohybSumarVE(Me.Uow)
                    ' dna 16.08.2011
                    ls.TypPohybuKod = IIf(Me.BCheckEditSumarizovatPoTypoch.Checked, Detail.TypPohybuKod, Detail.TypPohybuKod.Substring(0, 3)).ToString
                    ls.TypPohybuKodNazov = Detail.TypPohybuKodNazov
                    ls.TypVydaja = Detail.TypVydaja
                    lbaPridaj = True
                End If

                'ak nasiel pripocita k punu
                'a sumarizuje udaje do sumarizacnej tabulky
                ls.VPriemernejCene += Detail.VPriemernejCene
                ls.VPredajnejCene += Detail.VPredajnejCene
                ls.VPredajnejCeneSDph += Detail.VPredajnejCeneSDph
                ls.Trzba += Detail.Trzba
                'vypocet marze elicit a elicit trzba,mz,zk
                ls.Marza += Detail.Marza

                'trzba = predajna cena elicit zk,mz,e-licit
                If lbaPridaj Then
                    rekapitHlavicka.rekapitulaciaPohybSumarVE.Add(ls)
                    lbaPridaj = False
                End If

            End If
        Next

    End Sub

    ''' <summary>
    ''' Only Vydaj documents go into VI. VPredajnejCeneSDph is summed here as well.
    ''' </summary>
    Private Sub NaplnSumarVI(ByRef rekapitHlavicka As tRekapitulaciaHeader)
        Dim ls As tRekapitulaciaPohybSumarVI
        Dim lbaPridaj As Boolean = False 'na pomoc pridania noveho riadka
        Dim Detail As tRekapitulaciaDokladVI
        For Each Detail In rekapitHlavicka.rekapitulaciaDokladVI
            'ak je doklad vydaj
            If (Detail.TypVydaja) = eTypVydajaInt.Vydaj Then
                'vyhlada riadok v sumarizacnej tabulke
                Dim rokKrit As CriteriaOperator
                If Me.BCheckEditSumarizovatPoTypoch.Checked Then
                    rokKrit = CriteriaOperator.Parse("TypVydaja = ? And TypPohybuKod = ?", Detail.TypVydaja, Detail.TypPohybuKod)
                Else
                    rokKrit = CriteriaOperator.Parse("TypVydaja = ? And TypPohybuKodNazov = ?", Detail.TypVydaja, Detail.TypPohybuKodNazov)
                End If
                ls = Me.Uow.FindObject(Of tRekapitulaciaPohybSumarVI)(PersistentCriteriaEvaluationBehavior.InTransaction, rokKrit)
                'ak nenajde riadok v sumarizacnej tabulke vytvori sa novy

                If ls Is Nothing Then
                    ls = New tRekapitulaciaPohybSumarVI(Me.Uow)
                    ' dna 16.08.2011
                    ls.TypPohybuKod = IIf(Me.BCheckEditSumarizovatPoTypoch.Checked, Detail.TypPohybuKod, Detail.TypPohybuKod.Substring(0, 3)).ToString
                    ls.TypPohybuKodNazov = Detail.TypPohybuKodNazov
                    ls.TypVydaja = Detail.TypVydaja
                    lbaPridaj = True
                End If

                'ak nasiel pripocita k punu
                'a sumarizuje udaje do sumarizacnej tabulky
                ls.VPriemernejCene += Detail.VPriemernejCene
                ls.VPredajnejCene += Detail.VPredajnejCene
                ls.VPredajnejCeneSDph += Detail.VPredajnejCeneSDph
                ls.Trzba += Detail.Trzba
                'vypocet marze elicit a elicit trzba,mz,zk
                ls.Marza += Detail.Marza

                'trzba = predajna cena elicit zk,mz,e-licit
                If lbaPridaj Then
                    rekapitHlavicka.rekapitulaciaPohybSumarVI.Add(ls)
                    lbaPridaj = False
                End If

            End If
        Next

    End Sub

#End Region

    ''' <summary>
    ''' With ibaSumare True, only the PE and PI summary rows are deleted and the document detail
    ''' rows stay. InTransaction includes unsaved objects in what gets deleted.
    ''' </summary>
    Private Sub VymazVsetkyUdajeZTransakcieUOWPrePrijem(ByVal ibaSumare As Boolean)

        'nie je potrebne mazat hlavicku sa vyuziva tak ako, tak 
        'tuto definujem kolekciu v Uow, ktora sa nepouziva
        'vymazavaju sa potom na zaver vsetky detaily v ramci transakcie
        Dim rekapitulaciaPohybSumarPEUow As New XPCollectionSun(Of tRekapitulaciaPohybSumarPE)(PersistentCriteriaEvaluationBehavior.InTransaction, Me.Uow, Nothing)
        Me.Uow.Delete(rekapitulaciaPohybSumarPEUow)
        Dim rekapitulaciaPohybSumarPIUow As New XPCollectionSun(Of tRekapitulaciaPohybSumarPI)(PersistentCriteriaEvaluationBehavior.InTransaction, Me.Uow, Nothing)
        Me.Uow.Delete(rekapitulaciaPohybSumarPIUow)
        If Not ibaSumare Then
            Dim rekapitulaciaDokladPEUow As New XPCollectionSun(Of tRekapitulaciaDokladPE)(PersistentCriteriaEvaluationBehavior.InTransaction, Me.Uow, Nothing)
            Me.Uow.Delete(rekapitulaciaDokladPEUow)
            Dim rekapitulaciaDokladPIUow As New XPCollectionSun(Of tRekapitulaciaDokladPI)(PersistentCriteriaEvaluationBehavior.InTransaction, Me.Uow, Nothing)
            Me.Uow.Delete(rekapitulaciaDokladPIUow)
        End If

    End Sub

    ''' <summary>
    ''' With ibaSumare True, only the VE and VI summaries are deleted, so they can be rebuilt from
    ''' the kept VE and VI document rows.
    ''' </summary>
    Private Sub VymazVsetkyUdajeZTransakcieUOWPreVydaj(ByVal ibaSumare As Boolean)

        'nie je potrebne mazat hlavicku sa vyuziva tak ako, tak 
        'tuto definujem kolekciu v Uow, ktora sa nepouziva
        'vymazavaju sa potom na zaver vsetky detaily v ramci transakcie
        Dim rekapitulaciaPohybSumarVEUow As New XPCollectionSun(Of tRekapitulaciaPohybSumarVE)(PersistentCriteriaEvaluationBehavior.InTransaction, Me.Uow, Nothing)
        Me.Uow.Delete(rekapitulaciaPohybSumarVEUow)
        Dim rekapitulaciaPohybSumarVIUow As New XPCollectionSun(Of tRekapitulaciaPohybSumarVI)(PersistentCriteriaEvaluationBehavior.InTransaction, Me.Uow, Nothing)
        Me.Uow.Delete(rekapitulaciaPohybSumarVIUow)
        If Not ibaSumare Then
            Dim rekapitulaciaDokladVEUow As New XPCollectionSun(Of tRekapitulaciaDokladVE)(PersistentCriteriaEvaluationBehavior.InTransaction, Me.Uow, Nothing)
            Me.Uow.Delete(rekapitulaciaDokladVEUow)
            Dim rekapitulaciaDokladVIUow As New XPCollectionSun(Of tRekapitulaciaDokladVI)(PersistentCriteriaEvaluationBehavior.InTransaction, Me.Uow, Nothing)
            Me.Uow.Delete(rekapitulaciaDokladVIUow)
        End If

    End Sub

    ''' <summary>
    ''' queryKartaStav must already be assigned, since Where on Nothing throws. Each call adds
    ''' another Where, so calling twice narrows the query further.
    ''' </summary>
    Private Sub NastavPodmienkuPodlaTypov()
        If Me.BRadioGroupTyp.Enabled Then
            'Standardne
            If Me.BRadioGroupTyp.SelectedIndex = 0 Then

                'ak je vyber akcie standardny podklad zakazka a poziadavkanakup pocita sa aj tovar skladom
                'ak sa zadal jednotlivy typ potom aj tato podmienka nad tmatym typom
                queryKartaStav = queryKartaStav.Where(Function(x) x.Typ = eTypKarty.Tovar OrElse x.Typ = eTypKarty.Materiál OrElse x.Typ = eTypKarty.Výrobok OrElse x.Typ = eTypKarty.Obal)
            Else
                ' Any index other than 0 keeps only reservations.
                queryKartaStav = queryKartaStav.Where(Function(x) x.Typ = eTypKarty.Komis)
            End If
        Else
            ' If nothing is checked, the query is left unfiltered and all card types pass.
            If IsSomethingChecked(BCheckedComboBoxEditTyp) Then
                ' ToList takes a snapshot of the checked types, so later changes in the combo do
                ' not alter this query.
                Dim listIdmItems As List(Of eTypKarty) = BCheckedComboBoxEditTyp.Properties.GetItems().Where(Function(x) CType(x, DevExpress.XtraEditors.Controls.CheckedListBoxItem).CheckState = CheckState.Checked).Select(Function(x) CType(CType(x, DevExpress.XtraEditors.Controls.CheckedListBoxItem).Value, eTypKarty)).ToList()
                queryKartaStav = queryKartaStav.Where(Function(x) listIdmItems.Contains(x.Typ))
            End If
        End If
    End Sub

End Class
End Namespace
