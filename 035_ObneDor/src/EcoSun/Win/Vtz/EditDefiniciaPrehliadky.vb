' Edits an inspection definition attached to a device: ParentObject is the device and EditObject
' is the tDefiniciaPrehliadky being edited. InitProperties binds the fields and a lookup of
' catalogue definitions filtered by the parent's device kind. NastavLookupyPodlaZariadenia then
' narrows that filter by the parent's exact runtime type. On Load the form rebinds the lookup for
' new records, records the starting interval and sets which layout items are visible. Changes to
' either lookup recompute the interval in SetInterval, and BeforeSave offers to move due dates of
' unfinished inspections by the interval change before the base save runs.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Vtz
''' <summary>
''' Needs ParentObject to be a tZariadenie, because TypZariadenia casts it and most steps of the
''' form read that property.
''' </summary>
Public Class EditDefiniciaPrehliadky
    Inherits _frmEditDetail

    Public ReadOnly Property TypZariadenia As EnumDruhVTZ
        Get
            Return CType(ParentObject, tZariadenie).DruhVtz
        End Get
    End Property
    ''' <summary>
    ''' Valid only for electrical parents; the cast fails for any other device type, so every use
    ''' here sits behind a check that TypZariadenia is Elektrické or that the parent is
    ''' tVtzZariadenieElektricke.
    ''' </summary>
    Public ReadOnly Property TypElektrickehoZariadenia As EnumTypCiselnika
        Get
            Return CType(ParentObject, tVtzZariadenieElektricke).TypZariadeniaElektricke
        End Get
    End Property


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.


    End Sub
    ''' <summary>
    ''' Only this constructor runs InitProperties; the parameterless one binds nothing.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)

        MyBase.New(EDP)


        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.InitProperties()
    End Sub
    ''' <summary>
    ''' Interval of the edited definition as read on Load; BeforeSave compares the new interval with
    ''' it to get the shift in months.
    ''' </summary>
    Private intervalPovodny As Integer

    Private Sub InitProperties()

        Me.oPomocnyObjekt = TypZariadenia

        ' .. LOVPERISANIE  ..
        Me.BindXpoTextEdit(BTextEditPoznamka, "Poznamka")
        Me.BindXpoTextEdit(BTextEditPriestor, "Priestor")
        Me.BindXpoTextEdit(BCalcEditCenaPrehliadky, "CenaPrehliadky")

        ' ************************************
        ' .. PREHLIADKA ..   . LOOKUPY .
        ' *************************************

        If DataSpolFun.MaHodnotu(TypZariadenia) AndAlso TypZariadenia = EnumDruhVTZ.Elektrické Then

            ' lookup na prehliadku sa musi obmedzit na prehliadkv EZ
            Me.BindXpoLookup(Me.BLookUpEditXnoPrehliadka1, "Popis" _
                        , New XPCollectionSun(Me.EditUnitOfWork, GetType(tCisDefiniciePrehliadky), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ?", TypZariadenia, TypElektrickehoZariadenia)) _
                        , "Definicia!" _
                        , {"SkupinaVtz.SkupinaKod" _
                        , "Popis" _
                        , "DruhPrehliadky.Nazov" _
                        , "Vykonavatel" _
                        , "Interval" _
                       , "Poznamka"})
        Else

            ' For every other kind, and when the kind has no value, only DruhVtz filters the list
            ' and the group code column is left out.
            Me.BindXpoLookup(Me.BLookUpEditXnoPrehliadka1, "Popis" _
                        , New XPCollectionSun(Me.EditUnitOfWork, GetType(tCisDefiniciePrehliadky), CriteriaOperator.Parse("DruhVtz = ?", TypZariadenia)) _
                        , "Definicia!" _
                        , {"Popis" _
                        , "DruhPrehliadky.Nazov" _
                        , "Vykonavatel" _
                        , "Interval" _
                       , "Poznamka"})


        End If
        ' ************************************
        ' .. VPLIV PROSTREDIA .. LOOKUPY  2 ..
        ' *************************************
        Me.BindXpoLookup(Me.BLookUpEditXnoVplyvProstredia, "Kod" _
                         , New XPCollectionSun(Me.EditUnitOfWork, GetType(tVplyvProstredia)) _
                         , "VplyvProstredia!" _
                         , {"Kod" _
                         , "Nazov" _
                         , "Interval"})

        ' Interval is bound as a plain value, so SetInterval can overwrite it with a value taken
        ' from the chosen definition or environment.
        Me.BindXpoTextEdit(Me.BTextInterval, "Interval")

        ' ************************************
        ' .. MIERKA  .. Combobox
        ' ************************************
        Me.BindImageComboBoxEditEnum(Me.BImageComboBoxEditMierka, GetType(eMierka), "Mierka", False)


        ' Runs last so its criteria replace the ones just set on the lookup's collection; for a
        ' parent type not listed there, the criteria above stay.
        Me.NastavLookupyPodlaZariadenia()


    End Sub
    Private Sub NastavLookupyPodlaZariadenia()
        If ParentObject IsNot Nothing Then
            ' Compares the exact runtime type with Is, so a subclass of these device types matches
            ' no branch and keeps the earlier criteria.
            If ParentObject.GetType() Is GetType(tVtzZariadenieTlakove) Then
                NastavFilterPodlaZariadenia(BLookUpEditXnoPrehliadka1, True, EnumDruhVTZ.Tlakové)


            ElseIf ParentObject.GetType() Is GetType(tVtzZariadenieDraha) Then
                NastavFilterPodlaZariadenia(BLookUpEditXnoPrehliadka1, True, EnumDruhVTZ.Dráha)

            ElseIf ParentObject.GetType() Is GetType(tVtzZariadenieZdvihacie) Then
                NastavFilterPodlaZariadenia(BLookUpEditXnoPrehliadka1, True, EnumDruhVTZ.Zdvíhacie)

            ElseIf ParentObject.GetType() Is GetType(tVtzPoziarnyUzaver) Then
                NastavFilterPodlaZariadenia(BLookUpEditXnoPrehliadka1, True, EnumDruhVTZ.Uzavery)


            ElseIf ParentObject.GetType() Is GetType(tVtzZariadenieElektricke) Then
                ' Electrical devices are also filtered by their electrical type, matching the
                ' criteria used in InitProperties.
                CType(BLookUpEditXnoPrehliadka1.Properties.DataSource, XPCollectionSun).Criteria _
                   = CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ?", EnumDruhVTZ.Elektrické, TypElektrickehoZariadenia)


            ElseIf ParentObject.GetType() Is GetType(tVtzZariadenieHydrant) Then
                NastavFilterPodlaZariadenia(BLookUpEditXnoPrehliadka1, True, EnumDruhVTZ.Hydrant)

            ElseIf ParentObject.GetType() Is GetType(tVtzZariadenieNezaradene) Then
                NastavFilterPodlaZariadenia(BLookUpEditXnoPrehliadka1, True, EnumDruhVTZ.Nezaradené)

            ElseIf ParentObject.GetType() Is GetType(tVtzZariadeniePHP) Then
                NastavFilterPodlaZariadenia(BLookUpEditXnoPrehliadka1, True, EnumDruhVTZ.PHP)

            ElseIf ParentObject.GetType() Is GetType(tVtzZariadeniePlynove) Then
                NastavFilterPodlaZariadenia(BLookUpEditXnoPrehliadka1, True, EnumDruhVTZ.Plynové)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces the criteria on the XPCollectionSun behind the lookup, and Nastav False clears the
    ''' filter so all definitions are offered. The DataSource must be an XPCollectionSun or the cast
    ''' throws.
    ''' </summary>
    Private Sub NastavFilterPodlaZariadenia(LookUp As bLookUpEditXpc, Nastav As Boolean, akevtz As EnumDruhVTZ)
        If Nastav Then
            CType(LookUp.Properties.DataSource, XPCollectionSun).Criteria _
                   = CriteriaOperator.Parse("DruhVtz = ?", akevtz)
        Else
            CType(LookUp.Properties.DataSource, XPCollectionSun).Criteria = Nothing
        End If
    End Sub

    Private Sub NovyZaznam()
        ' Only new records get the lookup binding rebuilt, and that rebuilt binding filters by
        ' DruhVtz alone.
        If EditMod = EditMod.POR_NEW Then
            BindovaniePrehliadky()
        End If
    End Sub


    Private Sub EditDefiniciaPrehliadky_Load(sender As Object, e As EventArgs) Handles Me.Load
        NovyZaznam()
        ' Read after NovyZaznam and before any user edit, so it holds the interval the record had
        ' when the form opened.
        intervalPovodny = CType(EditObject, tDefiniciaPrehliadky).Interval


        ' When a definition is already chosen, the room field is locked while both lookups stay
        ' editable.
        If DataSpolFun.MaHodnotu(CType(BLookUpEditXnoPrehliadka1, bLookUpEditBase).EditValue) Then

            Dim def As tCisDefiniciePrehliadky = CType(CType(BLookUpEditXnoPrehliadka1, bLookUpEditBase).EditValue, tCisDefiniciePrehliadky)
            Dim vynechanieNoveho As Boolean = def.VynechatNoveZariadenie
            BTextEditPriestor.Enabled = False

            BLookUpEditXnoVplyvProstredia.Enabled = True
            BLookUpEditXnoPrehliadka1.Enabled = True


        End If

        SetTEZ()

    End Sub

    ''' <summary>
    ''' Electrical devices whose type takes data by location show the environment items and, unless
    ''' Elba is set, hide the definition lookup. Other electrical types show the definition and,
    ''' unless Elba is set, hide the environment items. Every non-electrical device shows only the
    ''' definition.
    ''' </summary>
    Private Sub SetTEZ()
        If TypZariadenia = EnumDruhVTZ.Elektrické Then
            Dim TypZariadeniaZoParent As EnumTypCiselnika = CType(ParentObject, tVtzZariadenieElektricke).TypZariadeniaElektricke

            If EditZariadenieVtz.UdajePodlaUmiestnenia(TypZariadeniaZoParent) Then

                LayoutControlItemProstredie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItemVplyvProstredia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                If Not AplikaciaData.SpolocneAppData.Elba Then
                    LayoutControlItemPrehliadka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                End If

            Else


                If Not AplikaciaData.SpolocneAppData.Elba Then
                    LayoutControlItemProstredie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    LayoutControlItemVplyvProstredia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                End If
                LayoutControlItemPrehliadka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            End If


        Else
            LayoutControlItemProstredie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemVplyvProstredia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemPrehliadka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
    End Sub
    ''' <summary>
    ''' Fills the interval field from the current lookups: the environment and location intervals
    ''' are used for electrical devices whose type takes data by location, and the chosen
    ''' definition's interval is used otherwise.
    ''' </summary>
    Private Sub SetInterval()
        Dim TypZariadeniaZoParent As EnumTypCiselnika
        Dim interPrehliadka As Integer
        Dim interProstredie As Integer
        Dim interUmiestnenie As Integer
        If TypZariadenia = EnumDruhVTZ.Elektrické Then
            TypZariadeniaZoParent = CType(ParentObject, tVtzZariadenieElektricke).TypZariadeniaElektricke
            If EditZariadenieVtz.UdajePodlaUmiestnenia(TypZariadeniaZoParent) Then
                ' ak je casopis s umiestnenim NIE JE NULL
                If ParentObject IsNot Nothing Then ' TU NIE JE NULL 
                    Dim casopis As tVtzZariadenieElektricke = CType(ParentObject, tVtzZariadenieElektricke)
                    Dim umiestnenie As tUmiestnenie = casopis.UmiestnenieObjekt
                    Dim DruhObjektu As tDruhObjektu = umiestnenie.DruhObjektu

                    ' Interval of the location's object type; it stays 0 when there is no parent.
                    interUmiestnenie = DruhObjektu.Interval
                    ' vytiahnut z umiestnenia interval

                End If

                If DataSpolFun.MaHodnotu(CType(BLookUpEditXnoVplyvProstredia, bLookUpEditBase).EditValue) Then
                    If CType(CType(BLookUpEditXnoVplyvProstredia, bLookUpEditBase).EditValue, tVplyvProstredia) IsNot Nothing Then

                        interProstredie = CType(CType(BLookUpEditXnoVplyvProstredia, bLookUpEditBase).EditValue, tVplyvProstredia).Interval
                        ' The smaller interval wins, and a location interval of 0 puts no limit on
                        ' it. With location 12 and environment 6 the field gets 6, with
                        ' environment 24 it gets 12, and with location 0 it gets the environment
                        ' value.
                        If interUmiestnenie = 0 Or interProstredie <= interUmiestnenie Then
                            CType(BTextInterval, bTextEdit).EditValue = interProstredie
                        Else
                            CType(BTextInterval, bTextEdit).EditValue = interUmiestnenie
                        End If
                        ' Leaving here skips the fallback below, so the definition's own interval
                        ' is used only when no environment value applies.
                        Exit Sub
                    End If

                End If

            End If
        End If
        ' Fallback for all other cases: copies the chosen definition's interval, and with nothing
        ' chosen the field keeps its value.
        If DataSpolFun.MaHodnotu(CType(BLookUpEditXnoPrehliadka1, bLookUpEditBase).EditValue) Then
            If CType(CType(BLookUpEditXnoPrehliadka1, bLookUpEditBase).EditValue, tCisDefiniciePrehliadky) IsNot Nothing Then

                interPrehliadka = CType(CType(BLookUpEditXnoPrehliadka1, bLookUpEditBase).EditValue, tCisDefiniciePrehliadky).Interval

                CType(BTextInterval, bTextEdit).EditValue = interPrehliadka

            End If
        End If
    End Sub
    ''' <summary>
    ''' Moves due dates of unfinished inspections of this definition by the interval difference in
    ''' months; going from 12 to 6, each Termin moves 6 months earlier through AddMonths(-6).
    ''' Nothing changes when the interval is unchanged, when the new interval is 0, when no such
    ''' inspection exists or when the user answers No.
    ''' </summary>
    Private Sub ZmenIntervalNaPrehliadkach(ByVal intervalNovy As Integer)

        If intervalPovodny <> intervalNovy Then
            If intervalNovy <> 0 Then
                ' Unfinished means Dokoncene is null or 0.
                Dim PrehliadkyNaAktualizaciuTerminu As New XPCollectionSun(Of tPrehliadka)(EditUnitOfWork, CriteriaOperator.Parse("DefiniciaPrehliadky = ? AND (Dokoncene IS NULL Or Dokoncene = 0)", CType(EditObject, tDefiniciaPrehliadky)))
                If PrehliadkyNaAktualizaciuTerminu.Count > 0 Then
                    If MsgBox("Chcete posunúť termíny v súvisiacich nedokončených prehliadkach ?", MsgBoxStyle.YesNo, "Aktualizácia termínov súvisiacich prehliadok") = MsgBoxResult.Yes Then
                        For Each Prehliadka As tPrehliadka In PrehliadkyNaAktualizaciuTerminu
                            Prehliadka.Termin = Prehliadka.Termin.AddMonths(intervalNovy - intervalPovodny)
                            ' Each inspection is committed on its own as soon as it is shifted,
                            ' before the form's own save runs.
                            Prehliadka.SaveAndCommit()
                        Next
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub BLookUpEditXnoPrehliadka1_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoPrehliadka1.EditValueChanged
        ' The interval is recomputed only after the form has loaded, so values set while the form
        ' is built leave the stored interval as it is.
        If Me.Loaded Then
            SetInterval()
        End If


    End Sub

    Private Sub BLookUpEditXnoVplyvProstredia_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoVplyvProstredia.EditValueChanged
        If Me.Loaded Then
            SetInterval()
        End If
    End Sub

    Private Sub BLookUpEditXnoPrehliadka1_GotFocus(sender As Object, e As EventArgs)
        BindovaniePrehliadky()
    End Sub

    Private Sub BindovaniePrehliadky()
        ' Removes the binding and columns made earlier so that the lookup is bound only once.
        Me.BLookUpEditXnoPrehliadka1.DataBindings.Clear()
        Me.BLookUpEditXnoPrehliadka1.Properties.Columns.Clear()

        Me.BindXpoLookup(Me.BLookUpEditXnoPrehliadka1, tCisDefiniciePrehliadky.Fields.Popis.PropertyName _
                         , New XPCollectionSun(Me.EditUnitOfWork, GetType(tCisDefiniciePrehliadky), CriteriaOperator.Parse("DruhVtz = ?", TypZariadenia)) _
                         , String.Concat(tDefiniciaPrehliadky.Fields.Definicia.PropertyName, "!") _
                         , {tCisDefiniciePrehliadky.Fields.Popis.PropertyName _
                         , "DruhPrehliadky.Nazov" _
                         , tCisDefiniciePrehliadky.Fields.VykonavatelPrehliadky.Vykonavatel.PropertyName _
                         , tCisDefiniciePrehliadky.Fields.Interval.PropertyName _
                         , "Poznamka"})
    End Sub

    ''' <summary>
    ''' Hands layout upgrades to the base form's reset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub

    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved

        ' Runs first, using the interval now in the field; a Nothing value converts to 0, which
        ' ZmenIntervalNaPrehliadkach ignores.
        ZmenIntervalNaPrehliadkach(CInt(BTextInterval.EditValue))
        ' ' .. FIXNE .. AK EXISTUJE PARENT PANEL ...  

        If ParentPanel IsNot Nothing Then
            ' Refreshes the grid of the panel two levels up, and is skipped when either panel is
            ' missing.
            If CType(ParentPanel, bPanelData).ParentPanel IsNot Nothing Then
                CType(ParentPanel, bPanelData).ParentPanel.RefreshGrid()
            End If

        End If


        ' The base save runs only after the dependent inspections have been shifted and the grid
        ' refreshed.
        Return MyBase.BeforeSave(TypSave)
    End Function

End Class
End Namespace
