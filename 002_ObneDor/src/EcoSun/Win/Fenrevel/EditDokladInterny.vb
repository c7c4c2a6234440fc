' Drives an edit form for a stock document of type tDokladPIVI, with a document type, a source
' warehouse, a counter-warehouse, a description and a VAT summary panel. InitBaseControls first
' settles the edit mode from a helper object, a lock held by another user and a linked production
' order. It then binds the lookups and runs NastavSkladyATexty followed by NastavSkladyNaVyber,
' and the same pair reruns whenever the type changes. Both warehouse lookups use XpViewSun data
' sources whose Criteria several handlers overwrite or extend, so the last handler to run decides
' which warehouses can be picked. Types with movement codes 154, 155, 254 or 255 switch the
' warehouse filters, and under the Welbenex flag they can fill in the counter-warehouse and HS
' automatically.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditDokladInterny

    ''' <summary>
    ''' Initializes the VAT summary panel - Vycislenie DPH.
    ''' </summary>
    Public Sub InitPanelSumarDph()
        ' The VAT panel may be absent from the layout, so it is initialised with the edited object
        ' only when it exists.
        If puPanelVycislenieDPH IsNot Nothing Then
            puPanelVycislenieDPH.InitAsEditPanel(EditObject)
        End If
    End Sub

    ''' <summary>
    ''' Typed view of EditObject that the rest of the form reads and writes instead of EditObject.
    ''' </summary>
    Public ReadOnly Property EditDokladPIVI As tDokladPIVI
        Get
            Return EditObject
        End Get
    End Property
    ''' <summary>
    ''' AplikaciaData seen as AplikaciaDataEcosun, so that its Nastavenia, SpolocneAppDataEcoSun and
    ''' AktualnyUzivatel can be reached.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return AplikaciaData
        End Get
    End Property
    Sub New()

        ' Toto vola dizajner.
        InitializeComponent()

        ' Pridajte akukovek inicializaciu po volani InitializeComponent().

    End Sub
    Public Sub New(EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' Toto vola dizajner.
        InitializeComponent()

        ' Pridajte akukovek inicializaciu po volani InitializeComponent().
    End Sub
    ''' <summary>
    ''' Set to True in PoriesPomocnyObjekt when a DokladyHelper arrives with the edit parameters.
    ''' </summary>
    Public NovaPDF As Boolean = False
    Protected Overrides Sub InitBaseControls()
        If Not Me.DesignMode Then
            If EditMod = EditMod.Novy Then
                ' The helper object is handled only for a new document, and it can switch the mode
                ' to Rozpracovany before the lock and production-order checks run.
                If EDP.PomocnyObjekt IsNot Nothing Then
                    PoriesPomocnyObjekt(Me.EDP)
                End If
            End If
        End If
        ' A document locked by a user other than the current one opens in Vizualizacia mode with a
        ' warning, and an empty Guid means no lock.
        If EditDokladPIVI.ZamknutyDoklad <> Guid.Empty Then
            If EditDokladPIVI.ZamknutyDoklad <> EditUnitOfWork.AplikaciaData.AktualnyUzivatel.Oid Then
                EditMod = EditMod.Vizualizacia
                Info.Vystraha(New String() {"Doklad uzamknutý iným používateľom!"})
            End If
        End If
        ' Under the Rallevik flag, a document that already has a production order is shown
        ' read-only, while one without an order keeps its mode.
        If EditDokladPIVI.AplikaciaDataEcoSun.SpolocneAppData.Rallevik Then
            If EditDokladPIVI.VyrobnyPrikaz Is Nothing Then

            Else
                EditMod = EditMod.Vizualizacia

            End If

        End If
        MyBase.InitBaseControls()
        BindXpoLookupView(pbLookUpEditSklad, "Cislo", GetView(Of tSklad)(Nothing, Nothing), "Sklad!", {"Cislo", "Nazov"}, 0)
        BindXpoLookupView(pbLookUpEditProtiSklad, "Cislo", GetView(Of tSklad)(Nothing, Nothing), "Protisklad!", {"Cislo", "Nazov"}, 0)
        BindXpoTextEdit(pbTextEditCisloDL, "Cislo")
        ' The loan percentage field is bound only for tDokladVI documents under the Bratetra flag,
        ' and it stays unbound for every other case.
        If Me.EditDokladPIVI.GetType = GetType(tDokladVI) Then
            If Me.EditDokladPIVI.oAplikaciaData.SpolocneAppData.Bratetra Then
                BindXpoTextEdit(pbCalcEditPercentoZapozicky, "PercentoPreZapoziku")
            End If
        End If


        ' Order matters: NastavSkladyATexty writes the chosen type into the document, and
        ' NastavSkladyNaVyber then reads that type to choose the filters and default warehouses.
        NastavSkladyATexty()
        NastavSkladyNaVyber()

    End Sub
    Private Sub BGridLookUpEditTypDokladu_EditValueChanged(sender As Object, e As EventArgs) Handles pbLookUpTypDokladu.EditValueChanged
        NastavSkladyATexty()
        NastavSkladyNaVyber()
    End Sub
    Private Sub NastavSkladyATexty()
        Dim zmenenyTyp As Boolean
        ' The two edit values are compared as references, so any new object set in the type lookup
        ' counts as a change.
        zmenenyTyp = pbLookUpTypDokladu.EditValue IsNot pbLookUpTypDokladu.OldEditValue
        ' Both warehouse lookups start disabled and only a transfer type enables them, while a
        ' non-transfer type also clears both warehouses on the document.
        pbLookUpEditSklad.Enabled = False
        pbLookUpEditProtiSklad.Enabled = False
        Dim typDokladu As tDokladTyp = TryCast(Me.pbLookUpTypDokladu.EditValue, tDokladTyp)
        If typDokladu IsNot Nothing Then
            Me.EditDokladPIVI.Typ = typDokladu
            If typDokladu.JePrevod Then
                pbLookUpEditSklad.Enabled = True
                pbLookUpEditProtiSklad.Enabled = True
                If EditMod = EditMod.Novy Then
                End If
            Else
                Me.EditDokladPIVI.Sklad = Nothing
                Me.EditDokladPIVI.Protisklad = Nothing
            End If
            ' The description is replaced by the type name when the type changed or the
            ' description is empty, and a description typed by the user survives only while the
            ' type stays the same.
            If zmenenyTyp Or String.IsNullOrEmpty(Me.EditDokladPIVI.Popis) Then
                Me.EditDokladPIVI.Popis = typDokladu.Nazov
            End If

        Else
            Me.pbTextEditPopis.EditValue = ""
        End If
        ' For a document in Rozpracovany mode with a transfer type, the type selector is locked so
        ' the type can no longer change.
        If Me.EditMod = EditMod.Rozpracovany Then
            If Me.EditDokladPIVI.Typ IsNot Nothing Then
                If Me.EditDokladPIVI.Typ.JePrevod Then
                    Me.pbLookUpTypDokladu.Enabled = False
                End If
            End If
        End If
        NastavEnableSklady()
        ' The production-order item is shown or hidden by the global FenrevelModulyRozsirenaVyroba
        ' setting each time the type is applied.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
            pbLayVyrobnyPrikaz.ContentVisible = True
        Else
            pbLayVyrobnyPrikaz.ContentVisible = False
        End If
    End Sub
    Private Function jeZapozickovyTyp() As Boolean
        ' True only for PI or VI documents whose type has a movement code of 154, 155, 254 or 255,
        ' and False whenever the type is missing.
        If Me.EditDokladPIVI.Tpoh = eTpoh.PI Or Me.EditDokladPIVI.Tpoh = eTpoh.VI Then

            If Me.EditDokladPIVI.Typ IsNot Nothing Then
                If Me.EditDokladPIVI.Typ.TypPohybu.Kod = 154 Or Me.EditDokladPIVI.Typ.TypPohybu.Kod = 155 Or Me.EditDokladPIVI.Typ.TypPohybu.Kod = 254 Or Me.EditDokladPIVI.Typ.TypPohybu.Kod = 255 Then
                    Return True
                End If
            End If

        End If
        Return False
    End Function

    ''' <summary>
    ''' A loan type ANDs a Zapozickovy filter onto the criteria the views already hold, with True
    ''' for the counter-warehouse and False for the source, while any other type resets both views
    ''' to no criteria.
    ''' </summary>
    Private Sub NastavSkladyNaVyber()
        'pouzitie zapozicovacich skladov
        If jeZapozickovyTyp() Then
            CType(Me.pbLookUpEditProtiSklad.Properties.DataSource, XpViewSun).Criteria = _
   DevExpress.Data.Filtering.CriteriaOperator.And(CType(Me.pbLookUpEditProtiSklad.Properties.DataSource, XpViewSun).Criteria, _
                   DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ?", "Zapozickovy"), True))
            CType(Me.pbLookUpEditSklad.Properties.DataSource, XpViewSun).Criteria = _
       DevExpress.Data.Filtering.CriteriaOperator.And(CType(Me.pbLookUpEditSklad.Properties.DataSource, XpViewSun).Criteria, _
                       DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ?", "Zapozickovy"), False))
        Else
            CType(Me.pbLookUpEditProtiSklad.Properties.DataSource, XpViewSun).Criteria = Nothing
            CType(Me.pbLookUpEditSklad.Properties.DataSource, XpViewSun).Criteria = Nothing
        End If

        ' VB evaluates And before Or, so the defaults apply to a new document that is not a copy,
        ' or to any document once Loaded is set, and a copy keeps its own warehouses until then.
        If Me.EditMod = EditMod.Novy And Not Me.NovyCopy Or Me.Loaded Then
            ' With no type, the null-conditional comparison gives Nothing, which If treats as
            ' False, so no warehouse is assigned.
            If Me.EditDokladPIVI?.Typ?.SkladOid <> Guid.Empty Then
                Me.EditDokladPIVI.Sklad = Me.EditUnitOfWork.GetObjectByKey(Of tSklad)(Me.EditDokladPIVI?.Typ.SkladOid)
            End If
            If Me.EditDokladPIVI?.Typ?.ProtiSkladOid <> Guid.Empty Then
                Me.EditDokladPIVI.Protisklad = Me.EditUnitOfWork.GetObjectByKey(Of tSklad)(Me.EditDokladPIVI?.Typ.ProtiSkladOid)
            End If
        End If
        ' The permission filters are added last, on top of the loan filter or the reset.
        CType(Me.pbLookUpEditSklad.Properties.DataSource, XpViewSun).Criteria = _
CriteriaOperator.And(CType(Me.pbLookUpEditSklad.Properties.DataSource, XpViewSun).Criteria, DajCriteriaPovoleneSklady(False))
        CType(Me.pbLookUpEditProtiSklad.Properties.DataSource, XpViewSun).Criteria = _
CriteriaOperator.And(CType(Me.pbLookUpEditProtiSklad.Properties.DataSource, XpViewSun).Criteria, DajCriteriaPovoleneSklady(True))

    End Sub
    ''' <summary>
    ''' Builds the extra warehouse filter for one lookup, and it returns Nothing when no rule
    ''' applies, for example when the flags are off and both permissions allow access.
    ''' </summary>
    Private Function DajCriteriaPovoleneSklady(ByVal jePreProtisklad As Boolean) As CriteriaOperator

        Dim filterSkladyPrihlaseny As CriteriaOperator = Nothing
        Dim sklad As tSklad = Nothing
        Dim protiSklad As tSklad = Nothing

        If DataSpolFun.MaHodnotu(pbLookUpEditSklad.EditValueObject) Then
            sklad = pbLookUpEditSklad.EditValueObject
        End If
        If DataSpolFun.MaHodnotu(pbLookUpEditProtiSklad.EditValueObject) Then
            protiSklad = pbLookUpEditProtiSklad.EditValueObject
        End If

        ' For the source lookup under the Dates flag, a warehouse passes when its Oid text occurs
        ' anywhere inside the user's PovoleneSklady string, and an empty string adds no filter.
        If Not jePreProtisklad Then

            If ADE.SpolocneAppDataEcoSun.Dates Then
                Dim atnPovoleneSkladyUzivatela As String = ADE.Nastavenia.UzivatelOasis.PovoleneSklady
                If Not String.IsNullOrEmpty(atnPovoleneSkladyUzivatela) Then

                    filterSkladyPrihlaseny = CriteriaOperator.FromLambda(Of tSklad)(Function(s) atnPovoleneSkladyUzivatela.Contains(s.Oid.ToString))

                End If
            End If

        End If

        ' For the counter-warehouse, one denied permission limits the choice to the source
        ' warehouse's Skupina, and the other limits it to the HS of the counter-type, so both can
        ' apply at once.
        If jePreProtisklad Then
            If sklad IsNot Nothing Then
                If ADE.AktualnyUzivatel.Pristup("FENREVEL_PrevodPIVINaSkladyVRozdielnychSkupinachSkladov") = ePristup.Zakazat Then
                    'zakazane prevodi PIVI na sklady, ktore nie su z rovnakou skupinou skladov
                    filterSkladyPrihlaseny = CriteriaOperator.And(filterSkladyPrihlaseny, CriteriaOperator.FromLambda(Of tSklad)(Function(s) s.Skupina Is sklad.Skupina))
                End If
            End If
            If ADE.AktualnyUzivatel.Pristup("FENREVEL_PrevodPIVINaSkladyPatriaceDoInehoHSAkoHSNaProtidoklade") = ePristup.Zakazat Then
                ' A missing type, counter-type or HS makes hsProtidoklad Nothing, and the filter
                ' then keeps only warehouses with no HS.
                Dim hsProtidoklad As tHS = EditDokladPIVI?.Typ?.ProtiTyp?.HS
                filterSkladyPrihlaseny = CriteriaOperator.And(filterSkladyPrihlaseny, CriteriaOperator.FromLambda(Of tSklad)(Function(s) s.HS Is hsProtidoklad))
            End If

        End If
        Return filterSkladyPrihlaseny
    End Function
    Private Sub pbLookUpEditSklad_EditValueChanged(sender As Object, e As EventArgs) Handles pbLookUpEditSklad.EditValueChanged

        ' For loan types the Zapozickovy criteria stay in place, while for other types the source
        ' warehouse is removed from the counter-warehouse list unless led.Typ has movement code
        ' 251.
        If jeZapozickovyTyp() Then

        Else

            If DataSpolFun.MaHodnotu(pbLookUpEditSklad.EditValue) AndAlso led.Typ?.TypPohybu?.Kod <> 251 Then
                CType(Me.pbLookUpEditProtiSklad.Properties.DataSource, XpViewSun).Criteria = CriteriaOperator.Parse("Oid<>?", CType(pbLookUpEditSklad.EditValueObject, tSklad).Oid)
            Else
                CType(Me.pbLookUpEditProtiSklad.Properties.DataSource, XpViewSun).Criteria = Nothing
            End If
        End If
        CType(Me.pbLookUpEditProtiSklad.Properties.DataSource, XpViewSun).Criteria = _
CriteriaOperator.And(CType(Me.pbLookUpEditProtiSklad.Properties.DataSource, XpViewSun).Criteria, DajCriteriaPovoleneSklady(True))
        ' If the selected counter-warehouse is no longer in the filtered view, it is cleared so no
        ' hidden warehouse stays selected.
        If DataSpolFun.MaHodnotu(pbLookUpEditProtiSklad.EditValue) Then
            If pbLookUpEditProtiSklad.EditValueObject IsNot Nothing AndAlso Not (CType(pbLookUpEditProtiSklad.Properties.DataSource, XpViewSun).FindViewRecordByOid(CType(pbLookUpEditProtiSklad.EditValueObject, tSklad).Oid) IsNot Nothing) Then
                pbLookUpEditProtiSklad.EditValue = Nothing
            End If
        End If
        ' DisablujProtiSkladWelbenex may already have written a counter-warehouse into the lookup
        ' before it returns False to lock it, and AutomatickyNastavHS then derives the HS from the
        ' source warehouse.
        pbLookUpEditProtiSklad.Enabled = DisablujProtiSkladWelbenex()
        AutomatickyNastavHS()

    End Sub
    Private Sub puPanelGridPol_GridRowCountChanged() Handles puPanelGridPol.GridRowCountChanged
        NastavEnableSklady()
    End Sub
    ''' <summary>
    ''' Once a transfer document has items, both warehouses are locked, and they unlock again when
    ''' the item count drops to zero. Enablement for non-transfer types is left unchanged here.
    ''' </summary>
    Private Sub NastavEnableSklady()
        If Me.EditDokladPIVI.Typ IsNot Nothing Then
            If Me.EditDokladPIVI.Typ.JePrevod Then
                If EditDokladPIVI.Polozky.Count > 0 Then
                    pbLookUpEditSklad.Enabled = False
                    pbLookUpEditProtiSklad.Enabled = False
                Else
                    pbLookUpEditSklad.Enabled = True
                    pbLookUpEditProtiSklad.Enabled = DisablujProtiSkladWelbenex()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Takes over a DokladyHelper passed with the parameters by moving the form to Rozpracovany
    ''' and, for a StornoFS action, handing this document to the helper before disposing of it.
    ''' </summary>
    Friend Sub PoriesPomocnyObjekt(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        If TypeOf EDP.PomocnyObjekt Is DokladyHelper Then
            Dim pomocnyObjekt As DokladyHelper = EDP.PomocnyObjekt
            EditMod = EditMod.Rozpracovany
            NovaPDF = True

            If pomocnyObjekt.oCoRobim = DokladyHelper.eCoRobim.StornoFS Then

                pomocnyObjekt.PriradDokladNaStorno(Me.EditDokladPIVI)

            End If
            pomocnyObjekt.Dispose()
            pomocnyObjekt = Nothing
        End If
    End Sub

    ''' <summary>
    ''' This handler also reacts to type changes, so a type change runs it together with the handler
    ''' that resets the warehouses.
    ''' </summary>
    Private Sub pBSearchLookUpEditZakazka_EditValueChanged(sender As Object, e As EventArgs) Handles pbLookUpTypDokladu.EditValueChanged, pBSearchLookUpEditZakazka.EditValueChanged

        Me.Pozvolzapozicky()


    End Sub

    Public Sub Pozvolzapozicky()
        If pBLayoutControlItemZapozicky IsNot Nothing Then
            Dim zakazka As tPripad = Me.EditDokladPIVI.Zakazka
            Dim typDokladu As tDokladTyp = Me.EditDokladPIVI.Typ


            ' The loans item is shown only when the document has a contract (Zakazka) and a type
            ' with movement code 255, and it is hidden otherwise.
            If zakazka IsNot Nothing AndAlso typDokladu IsNot Nothing AndAlso typDokladu.TypPohybu.Kod = 255 Then
                pBLayoutControlItemZapozicky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always


            Else
                pBLayoutControlItemZapozicky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            End If

        End If
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles pBSimpleButtonZapozicky.Click
        GenerovatZapozicky()

    End Sub
    ''' <summary>
    ''' The document must be a tDokladVI, since the casts below require it. Damaged-piece units of
    ''' work are passed only from EditVI with Welsalio.
    ''' </summary>
    Private Sub GenerovatZapozicky()


        Dim zapozicky As FormZapozicky

        If TypeOf Me Is EditVI Then
            If Me.AplikaciaData.SpolocneAppData.Welsalio Then

                Dim eee As EditVI = DirectCast(Me, EditVI)
                zapozicky = New FormZapozicky(CType(Me.AplikaciaWin, AplikaciaWinEcoSun), CType(Me.EditDokladPIVI, tDokladVI), eee.zoznamUowPrePoskodeneKusy)
            Else

                zapozicky = New FormZapozicky(CType(Me.AplikaciaWin, AplikaciaWinEcoSun), CType(Me.EditDokladPIVI, tDokladVI), Nothing)

            End If
        Else
            zapozicky = New FormZapozicky(CType(Me.AplikaciaWin, AplikaciaWinEcoSun), CType(Me.EditDokladPIVI, tDokladVI), Nothing)

        End If
        zapozicky.ShowDialog()

    End Sub

    ''' <summary>
    ''' Returns False to lock the counter-warehouse after choosing it automatically, and True in
    ''' every other case. Under Welbenex, with a source warehouse chosen and movement code 254 or
    ''' 255, a source numbered 01, 11 or 21 maps to 03, 13 or 23. For example, source 11 finds
    ''' warehouse 13, writes its Oid into the counter lookup and locks the lookup. Any other source
    ''' number, or a target number with no warehouse, leaves the lookup enabled.
    ''' </summary>
    Private Function DisablujProtiSkladWelbenex() As Boolean
        If Me.AplikaciaData.SpolocneAppData.Welbenex Then
            If DataSpolFun.MaHodnotu(Me.pbLookUpEditSklad?.EditValue) Then
                If Me.EditDokladPIVI?.Typ?.TypPohybu IsNot Nothing AndAlso {254, 255}.Contains(Me.EditDokladPIVI.Typ.TypPohybu.Kod) Then
                    ' The source lookup's EditValue is cast to Guid and looked up by Oid in the
                    ' document's unit of work.
                    Dim sPojSkladPnojs As tSklad = Me.EditDokladPIVI.Uow.FindObject(Of tSklad)(CriteriaOperator.Parse("Oid=?", CType(Me.pbLookUpEditSklad.EditValue, Guid)))

                    Dim cisSkladkuPojem As String = Nothing
                    Dim SkladkuPojem As tSklad = Nothing
                    Select Case sPojSkladPnojs?.Cislo
                        Case "01"
                            cisSkladkuPojem = "03"
                        Case "11"
                            cisSkladkuPojem = "13"
                        Case "21"
                            cisSkladkuPojem = "23"
                    End Select
                    If Not String.IsNullOrEmpty(cisSkladkuPojem) Then
                        SkladkuPojem = Me.EditDokladPIVI.Uow.FindObject(Of tSklad)(CriteriaOperator.Parse("Cislo=?", cisSkladkuPojem))
                        If SkladkuPojem IsNot Nothing Then
                            If Me.pbLookUpEditProtiSklad IsNot Nothing Then
                                Me.pbLookUpEditProtiSklad.EditValue = SkladkuPojem.Oid
                                Return False
                            End If
                        End If
                    End If

                End If
            End If
            Return True
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Under Welbenex, for a tDokladVI document with movement code 254 or 255, the source warehouse
    ''' number picks the HS number: 01 gives 1, 11 gives 2 and 21 gives 3. The first HS with that
    ''' number is written to the HS lookup, while no match or any other case leaves the HS
    ''' untouched.
    ''' </summary>
    Private Sub AutomatickyNastavHS()

        Dim newHS As tHS = Nothing
        If ADE.SpolocneAppDataEcoSun.Welbenex Then
            If EditDokladPIVI?.Sklad IsNot Nothing AndAlso TypeOf EditDokladPIVI Is tDokladVI AndAlso EditDokladPIVI?.Typ IsNot Nothing AndAlso {254, 255}.Contains(EditDokladPIVI.Typ.TypPohybu.Kod) Then
                Dim hsSkupPojem As String = String.Empty
                Select Case EditDokladPIVI.Sklad.Cislo
                    Case "01"
                        hsSkupPojem = "1"
                    Case "11"
                        hsSkupPojem = "2"
                    Case "21"
                        hsSkupPojem = "3"
                End Select
                If hsSkupPojem <> String.Empty Then

                    Dim xpq As New DevExpress.Xpo.XPQuery(Of tHS)(Me.EditDokladPIVI.Uow)
                    newHS = xpq.Where(Function(hs) hs.Cislo = hsSkupPojem).FirstOrDefault()

                End If
            End If
        End If
        If newHS IsNot Nothing Then
            pBLookUpEditXpcHS.EditValue = newHS.Oid
        End If


    End Sub

End Class
End Namespace
