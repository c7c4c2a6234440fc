' Provides the edit form for a tZiadanka record. It binds the record's fields to editors, builds
' the lookup lists for requester, type, status and priority, and switches which fields are
' editable. The parameterized constructor reads the PAM licence flag before InitProperties runs.
' That flag decides whether the requester comes from a list of active employment relationships or
' straight from persons of the own organization. NastavSpristupneniePocetHodin keeps hours and end
' date mutually exclusive: it runs once at init and again from the Validated handlers of both
' editors. The send-for-approval button sets a flag and saves, and the AfterSave handler consumes
' that flag to pass the saved record on for approval.
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditZiadanka
    Inherits _frmEditDetail
    ''' <summary>
    ''' Only the send-for-approval button sets this, and the AfterSave handler clears it, so a plain
    ''' save never starts approval.
    ''' </summary>
    Private PoslatNaSchvalenie As Boolean
    ''' <summary>
    ''' Only the parameterized constructor sets this from the licences. With the parameterless
    ''' constructor it stays False, so InitProperties takes the non-PAM path.
    ''' </summary>
    Private PouzivamPAM As Boolean

    Private ReadOnly Property EditObjectZiadanka As tZiadanka
        Get
            Return CType(EditObject, tZiadanka)
        End Get
    End Property

    Public ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Public Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        InitProperties()
    End Sub

    Public Sub New(ByVal lEDP As EditDetailParametre)
        MyBase.New(lEDP)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' This must run before InitProperties, because that method branches on PouzivamPAM.
        PouzivamPAM = ADE.Licencie.AppPam
        InitProperties()
    End Sub

    Private Sub InitProperties()
        tZiadankaTyp.EditForm = GetType(EditZiadankaTyp)
        Me.BindXpoTextEdit(Me.BTextEditPredmet, NameOf(tZiadanka.Predmet))
        Me.BindXpoTextEdit(Me.BCalcEditSuma, NameOf(tZiadanka.Suma))
        Me.BindXpoDateEdit(Me.BDateEditDatumOd, NameOf(tZiadanka.DatumOd))
        Me.BindXpoDateEdit(Me.BDateEditDatumDo, NameOf(tZiadanka.DatumDo))
        Me.BindXpoTextEdit(Me.BCalcEditMnozstvo, NameOf(tZiadanka.Mnozstvo))
        Me.BindXpoDateEdit(Me.BDateEditDatum, NameOf(tZiadanka.Datum))
        Me.BindXpoTextEdit(Me.BCalcEditPocetHodin, NameOf(tZiadanka.PocetHodin))

        Dim lObjNast As tNastaveniaEcoSunGlobal = Me.ADE.Nastavenia.Global
        ' The current person is resolved inside the form's unit of work. If none is found, a new
        ' record's requester becomes Nothing.
        Dim loAktualnaOsoba As tOsoba = AplikaciaDataEcosun.AktualnaOsobaFromUnit(Me.AplikaciaData.AktualnyUzivatel, Me.EditUnitOfWork, Nothing)
        Dim lFilter As CriteriaOperator
        ' If no own organization is set, no filter is built and the direct requester lookup is
        ' never bound, even with PAM off.
        If lObjNast.VlastnaOrganizacia IsNot Nothing Then
            lFilter = CriteriaOperator.Parse("Organizacia.Oid = ?", lObjNast.VlastnaOrganizacia.Oid)
            ' With Alsario, only persons who have a login user can be requesters.
            If Me.AplikaciaData.SpolocneAppData.Alsario Then
                lFilter = CriteriaOperator.Parse(
                    "Organizacia.Oid = ? and not isnull(LoginUzivatel)",
                    lObjNast.VlastnaOrganizacia.Oid)
            End If

            If Not Me.PouzivamPAM Then
                Me.BindXpoLookupView(Me.BLookUpEditXnoZiadatel, nameof(tOsoba.Priezvisko),
                    Me.GetView(Of tOsoba)(lFilter, Nothing),
                    "Ziadatel!", New String() {nameof(tOsoba.Priezvisko), nameof(tOsoba.Meno)}, 0)
            End If
        End If

        Dim lCriteria As CriteriaOperator
        Dim PracovnePomery As XPCollectionSun(Of tPamPracovnyPomer)
        If Me.PouzivamPAM Then
            ' This keeps only active relationships, meaning those with no end date or an end date
            ' after today. For example, a relationship ending today is excluded because the
            ' comparison is strict.
            lCriteria = CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Koniec)}>? Or IsNull({NameOf(tPamPracovnyPomer.Koniec)})", Now.Date)
            ' For a new record created by a person flagged as an employee, the list narrows to
            ' that person's own relationships.
            If loAktualnaOsoba IsNot Nothing AndAlso Me.EditMod = ObneDor.Fw.Win.EditMod.mNovyZaznam AndAlso
                loAktualnaOsoba.Oid <> Guid.Empty AndAlso loAktualnaOsoba.Zamestnanec Then
                lCriteria = GroupOperator.Combine(GroupOperatorType.And, lCriteria,
                    CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Zamestnanec)}=?", loAktualnaOsoba.Oid))
            End If

            PracovnePomery = New XPCollectionSun(Of tPamPracovnyPomer)(Me.EditUnitOfWork, lCriteria, New SortProperty($"{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tOsoba.Priezvisko)}", DevExpress.Xpo.DB.SortingDirection.Ascending))
            ' If any relationship matches, the direct requester lookup becomes read-only, so the
            ' requester can only come from the chosen relationship.
            If PracovnePomery.Count > 0 Then
                Me.BLookUpEditXnoZiadatel.ReadOnly = True
            End If

            Me.BindSearchLookUpEdit(Me.BSearchLookUpEditXnoPracPomer, nameof(tPamPracovnyPomer.CelyNazovPP),
                PracovnePomery,
                "ZiadatelPracPomer!", New String() {$"{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tOsoba.PriezviskoMenoTitul)}", NameOf(tPamPracovnyPomer.Cislo)}, 0)

            Me.lcZiadatel.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            Me.lcPracovnyPomer.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        Me.BindXpoLookupView(Me.bLookUpTyp, NameOf(tZiadankaTyp.Nazov),
            Me.GetView(Of tZiadankaTyp)(Nothing, Nothing),
            "Typ!", New String() {NameOf(tZiadankaTyp.Nazov)}, 0)

        Me.BindXpoLookupView(Me.bLookUpHS, NameOf(tHS.Cislo),
            Me.GetView(Of tHS)(Nothing, Nothing),
            "HS!", New String() {NameOf(tHS.Cislo)}, 0)
        Me.bLookUpHS.VypniEditTlacitka = True

        Me.BindXpoLookupView(Me.bLookUpMJ, NameOf(tMJ.Kod),
            Me.GetView(Of tMJ)(Nothing, Nothing),
            "MJ!", New String() {NameOf(tMJ.Kod)}, 0)
        Me.bLookUpMJ.VypniEditTlacitka = True

        Me.BindXpoLookupView(Me.bLookUpStav, NameOf(tZiadankaStav.Nazov),
            Me.GetView(Of tZiadankaStav)(Nothing, Nothing),
            "Stav!", New String() {NameOf(tZiadankaStav.Nazov)}, 0)

        Me.ImageComboBoxEditPriorita.SetParams(Me, NameOf(tZiadanka.Priorita), GetType(EnumPriorita), False)
        uPanelGrid.SetImageComboPicturesInColumnEnum(GetType(EnumPriorita), Me.ImageComboBoxEditPriorita, New String() {"prior0", "prior1", "prior2"}, Nothing)

        ' New records default to the current person as requester. This happens after all lookups
        ' are bound.
        If Me.EditMod = ObneDor.Fw.Win.EditMod.mNovyZaznam Then
            Me.EditObjectZiadanka.Ziadatel = loAktualnaOsoba
        End If

        Me.NastavSpristupneniePocetHodin(0)
        Me.InitPanels()
    End Sub

    ''' <summary>
    ''' in_Odkial identifies the caller: 0 at init, 1 after the end date is validated, 2 after the
    ''' hours are validated. A nonzero hour count ties the end date to the start date and disables
    ''' it, while an empty end date enables hours instead.
    ''' </summary>
    Private Sub NastavSpristupneniePocetHodin(ByVal in_Odkial As Integer)
        Select Case in_Odkial
            Case 0 'Init
                If Me.EditMod = ObneDor.Fw.Win.EditMod.mNovyZaznam Then
                    Me.BCalcEditPocetHodin.Enabled = False
                Else
                    ' Approved or in-progress records only switch EditMod to correction mode and
                    ' leave every editor's enabled state untouched.
                    If Me.EditObjectZiadanka.StavSchvalenia = eWfsStavZaznamu.Schválené OrElse Me.EditObjectZiadanka.StavSchvalenia = eWfsStavZaznamu.Prebieha Then
                        Me.EditMod = ObneDor.Fw.Win.EditMod.mOpravaZaznamu
                    Else
                        If Me.EditObjectZiadanka.PocetHodin <> 0 Then
                            Me.BCalcEditPocetHodin.Enabled = True
                            ' Both the editor and the object receive the start date, so DatumDo
                            ' stays in sync even though its editor is disabled.
                            Me.BDateEditDatumDo.EditValue = Me.BDateEditDatumOd.EditValue
                            Me.EditObjectZiadanka.DatumDo = CDate(Me.BDateEditDatumOd.EditValue)
                            Me.BDateEditDatumDo.Enabled = False
                        Else
                            Me.BCalcEditPocetHodin.Enabled = False
                            Me.BDateEditDatumDo.Enabled = True
                        End If
                    End If
                End If

            Case 1 'Validated dátumu do
                ' An empty end date (DBNull or Date.MinValue) means hours are entered instead, so
                ' focus moves to the hours editor.
                If IsDBNull(Me.BDateEditDatumDo.EditValue) OrElse CDate(Me.BDateEditDatumDo.EditValue) = Date.MinValue Then
                    Me.BCalcEditPocetHodin.Enabled = True
                    Me.BDateEditDatumDo.Enabled = False

                    Me.ActiveControl = Me.BCalcEditPocetHodin
                Else
                    Me.BCalcEditPocetHodin.Enabled = False
                End If

            Case 2 'Validate Počet hodín
                ' Example: entering 4 hours forces the end date to the start date and locks it.
                ' Entering 0 reopens the end date pre-filled with the start date and disables
                ' hours again.
                If CInt(Me.BCalcEditPocetHodin.EditValue) <> 0 Then
                    Me.BDateEditDatumDo.Enabled = False
                    Me.BDateEditDatumDo.EditValue = Me.BDateEditDatumOd.EditValue
                    Me.EditObjectZiadanka.DatumDo = CDate(Me.BDateEditDatumOd.EditValue)
                Else
                    Me.BDateEditDatumDo.Enabled = True
                    Me.BDateEditDatumDo.EditValue = Me.BDateEditDatumOd.EditValue
                    Me.BCalcEditPocetHodin.Enabled = False

                    Me.ActiveControl = Me.BDateEditDatumDo
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Binds the rich-text request panel and the attachments child panel (the Prilohy collection)
    ''' to the edited object.
    ''' </summary>
    Public Overrides Sub InitPanels()
        Me.BindXpoRtfPanel(Me.RtFpanelZiadost, nameof(tZiadanka.ZiadostRtf))
        Me.uPanelPrilohy.InitAsChildEdit(Me.EditObject, nameof(tZiadanka.Prilohy), Nothing, Me.AplikaciaWin, True, Nothing, True)

    End Sub

    Private Sub btnPoslatNaSchvalenie_Click(sender As Object, e As EventArgs) Handles btnPoslatNaSchvalenie.Click
        Me.PoslatNaSchvalenie = True
        ' Saving and closing raises AfterSave, which is where the flag set above is acted on.
        Me.BarKlikUlozZavri()
    End Sub

    Private Sub bLookUpTyp_EditValueChanged(sender As Object, e As EventArgs) Handles bLookUpTyp.EditValueChanged
        ' The selected type's flags show or hide the amount and the date fields. When the type is
        ' cleared, visibility stays as it was.
        If DataSpolFun.MaHodnotu(Me.bLookUpTyp.EditValue) Then
            If CType(Me.bLookUpTyp.EditValueObject, tZiadankaTyp).ZadavatSumu Then
                Me.laySuma.ContentVisible = True
            Else
                Me.laySuma.ContentVisible = False
            End If
            If CType(Me.bLookUpTyp.EditValueObject, tZiadankaTyp).ZadavatDatumyOdDo Then
                Me.layDatumOd.ContentVisible = True
                Me.layDatumDo.ContentVisible = True
            Else
                Me.layDatumOd.ContentVisible = False
                Me.layDatumDo.ContentVisible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passes a one-item list holding the saved object to the grid's approval routine. It then
    ''' clears the flag so later saves don't send the record again.
    ''' </summary>
    Private Sub EditZiadanka_AfterSave() Handles Me.AfterSave
        If Me.PoslatNaSchvalenie Then
            Dim liste As New List(Of XPObjectObneDor)
            liste.Add(Me.EditObject)
            uPanelGridZiadanka.PoslatNaSchvalenie(Me.ParentPanel, liste)
            Me.PoslatNaSchvalenie = False
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this handles Validated. The chosen relationship's employee becomes the
    ''' requester and is mirrored in the requester lookup, which is hidden in PAM mode.
    ''' </summary>
    Private Sub BSearchLookUpEditXnoPracPomer_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoPracPomer.Validated
        Dim lPP As tPamPracovnyPomer = Nothing
        If DataSpolFun.MaHodnotu(Me.BSearchLookUpEditXnoPracPomer.EditValue) Then
            lPP = CType(Me.BSearchLookUpEditXnoPracPomer.EditValue, tPamPracovnyPomer)
        End If
        If lPP IsNot Nothing Then
            Me.EditObjectZiadanka.Ziadatel = CType(CType(Me.BSearchLookUpEditXnoPracPomer.EditValue, tPamPracovnyPomer).Zamestnanec, tOsoba)
            Me.BLookUpEditXnoZiadatel.EditValue = Me.EditObjectZiadanka.Ziadatel
            Me.BSearchLookUpEditXnoPracPomer.EditValue = lPP
            Me.BLookUpEditXnoZiadatel.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Runs on Validated rather than on each change, so the enable rules apply only once the user
    ''' leaves the end date editor.
    ''' </summary>
    Private Sub BDateEditDatumDo_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditDatumDo.Validated
        Me.NastavSpristupneniePocetHodin(1)
    End Sub

    ''' <summary>
    ''' Also runs on Validated, so the hour count is only checked against zero when the editor is
    ''' left.
    ''' </summary>
    Private Sub BCalcEditPocetHodin_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditPocetHodin.Validated
        Me.NastavSpristupneniePocetHodin(2)
    End Sub
End Class
