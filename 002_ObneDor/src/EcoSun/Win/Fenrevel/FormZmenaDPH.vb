' Lets the user pick an original and a new VAT rate, a validity date and a row-selection mode,
' then hands those choices back through public fields after an OK close. For stock-card and
' catalog grids, a nested row processor reads the eight price check boxes and radio groups from
' the layout. Its NastavCharakterCien collects, for each of the eight prices, the way it is
' computed. Its NastavRiadok moves a matching catalog item to the new rate and stamps the validity
' date on the checked prices. The check boxes are first filled from global settings by
' InitCheckBoxes.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class FormZmenaDPH

    ''' <summary>
    ''' Prefix of the eight price check-box names; the slot number 1 to 8 is appended, so slot 3
    ''' becomes BCheckEditCena3.
    ''' </summary>
    Private Const CHB_NAME As String = "BCheckEditCena"
    ''' <summary>
    ''' Prefix of the settings members read per slot, for example CharakterCeny5 for slot 5.
    ''' </summary>
    Private Const CHARAKTER_CENY As String = "CharakterCeny"
    ''' <summary>
    ''' Created only when the grid holds tKartaSkladova or tKatalog objects; for other grids it
    ''' stays Nothing and price settings are not collected on OK.
    ''' </summary>
    Private WithEvents uPrehladavacKarta As PrehladavaniePanelGridu_tKartaSkladova
    Dim uPanel As uPanelGrid
    Dim NastaveniaOasis As tNastaveniaOasisGlobal

    ''' <summary>
    ''' These public fields carry the dialog result; they are filled only when OK passes validation.
    ''' </summary>
    Public PovodnaSadzba As tDphSadzba
    Public NovaSadzba As tDphSadzba
    Public DatumPlatnosti As Date
    Public Vyber As eTypVyberu
    Public CharakterCienZmenaDPH As tKatalog.CharakterCenyZmenaDPH
    ''' <summary>
    ''' This overload calls InitValues without a panel, so nothing is bound and the confirm button
    ''' stays disabled.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
        InitValues()
    End Sub

    ''' <summary>
    ''' Only this overload binds the editors to the given grid panel and enables the confirm button.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lUPanelGrid As uPanelGrid)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        InitValues(lUPanelGrid)
    End Sub

    ''' <summary>
    ''' Sets up the editors from the panel; the panel's Uow feeds the rate lookups and its
    ''' ObjectType decides which price options appear.
    ''' </summary>
    Private Sub InitValues(Optional ByVal lPanelGrid As uPanelGrid = Nothing)
        If lPanelGrid Is Nothing Then
            btnVykonajZmenu.Enabled = False
            Exit Sub
        End If

        uPanel = lPanelGrid
        NastaveniaOasis = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis

        ' Each lookup gets its own collection on the panel's Uow and shows Percento and
        ' SadzbaPlatiOD, so the user can tell apart rates that share a percentage.
        SpolFun.BindXpoLookup(BLookUpEditPovodnaDPH, "Percento", New XPCollectionSun(uPanel.Uow, GetType(tDphSadzba)), Nothing, {"Percento", "SadzbaPlatiOD"}, Nothing, 1)
        SpolFun.BindXpoLookup(BLookUpEditNovaDPH, "Percento", New XPCollectionSun(uPanel.Uow, GetType(tDphSadzba)), Nothing, {"Percento", "SadzbaPlatiOD"}, Nothing, 1)

        ' Only stock cards and catalog items show the price group and validity date and get a row
        ' processor; other object types skip this block entirely.
        Select Case uPanel.ObjectType
            Case GetType(tKartaSkladova), GetType(tKatalog)
                uPrehladavacKarta = New PrehladavaniePanelGridu_tKartaSkladova(lcRoot, NastaveniaOasis, uPanel)
                lcGroupCeny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lcPlatnost.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                InitCheckBoxes()
        End Select

        ' The selection-mode editor is built from the enum, then relabelled and trimmed so only
        ' the modes this dialog supports remain.
        SpolFun.BindImageComboBoxEditEnum(BLookUpEditTypVyberu, GetType(eTypVyberu), String.Empty, Nothing, False)

        ' Marked rows are the default selection mode.
        BLookUpEditTypVyberu.EditValue = eTypVyberu.Oznacene_X

        BLookUpEditTypVyberu.PremenujItem({eTypVyberu.Filtrovane_Oznacene_X}, "Všetky záznamy podľa nastaveného filtra")
        BLookUpEditTypVyberu.PremenujItem({eTypVyberu.Oznacene_X}, "Záznamy označené X (pre nastavený filter)")
        BLookUpEditTypVyberu.PremenujItem({eTypVyberu.Vsetky_Filtered}, "Všetky záznamy v katalógu (filter sa ignoruje)")

        ' The raw-filter mode is always removed; for price lists the filtered-all mode is removed
        ' too.
        BLookUpEditTypVyberu.OdstranItem({eTypVyberu.Filtrovane_Surove_Oznacene_X})

        If uPanel.ObjectType Is GetType(tCennik) Then
            BLookUpEditTypVyberu.OdstranItem({eTypVyberu.Filtrovane_Oznacene_X})
        End If

        If Date.Now.Month < 2 Then
            BDateEditPlatnost.EditValue = New Date(Date.Now.Year, 1, 1)
        Else
            BDateEditPlatnost.EditValue = New Date(Date.Now.Year + 1, 1, 1)
        End If

        BDateEditPlatnost.EditValue = New Date(2025, 1, 1)
        btnVykonajZmenu.Enabled = True
    End Sub

    ''' <summary>
    ''' Mirrors the global settings into the eight check boxes and radio groups. For example, if
    ''' CharakterCeny2 is Maloobchodná, box 2 is checked and radio 2 is set to index 1. A slot set
    ''' to Nepoužívať is unchecked and its radio group is left alone.
    ''' </summary>
    Private Sub InitCheckBoxes()
        Dim lCheckEdit As bCheckEdit
        Dim lRadioGroup As bRadioGroup
        For i As Integer = 1 To 8
            lCheckEdit = DirectCast(lcRoot.GetControlByName(CHB_NAME & i.ToString()), bCheckEdit)
            lRadioGroup = DirectCast(lcRoot.GetControlByName("BRadioGroupVypocetCeny" & i.ToString()), bRadioGroup)
            If CInt(NastaveniaOasis.GetMemberValue(CHARAKTER_CENY & i.ToString())) <> eCharakterCeny.Nepoužívať Then
                lCheckEdit.Checked = True
                lCheckEdit.Enabled = True
                If CInt(NastaveniaOasis.GetMemberValue(CHARAKTER_CENY & i.ToString())) = eCharakterCeny.Maloobchodná Then
                    lRadioGroup.SelectedIndex = 1 '10
                Else
                    lRadioGroup.SelectedIndex = 0
                End If
            Else
                lCheckEdit.Checked = False
            End If
            ' Every box ends disabled, so the checked state always comes from the settings and not
            ' from the user.
            lCheckEdit.Enabled = False
        Next
    End Sub

    ''' <summary>
    ''' Cancel leaves the public result fields at their previous values.
    ''' </summary>
    Private Sub btnZrus_Click(sender As Object, e As EventArgs) Handles btnZrus.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both rate lookups must have a value; otherwise a warning is shown and the form stays open
    ''' with its DialogResult unchanged.
    ''' </summary>
    Private Sub btnVykonajZmenu_Click(sender As Object, e As EventArgs) Handles btnVykonajZmenu.Click

        If Not DataSpolFun.MaHodnotu(BLookUpEditPovodnaDPH.EditValue) OrElse Not DataSpolFun.MaHodnotu(BLookUpEditNovaDPH.EditValue) Then
            Info.Vystraha("Chýba výber pôvodnej, alebo novej sadzby DPH!")
            Exit Sub
        End If

        Me.DialogResult = DialogResult.OK
        ' The lookups hold the tDphSadzba objects themselves, so casting EditValue yields the
        ' chosen rate.
        PovodnaSadzba = CType(BLookUpEditPovodnaDPH.EditValue, tDphSadzba)
        NovaSadzba = CType(BLookUpEditNovaDPH.EditValue, tDphSadzba)
        DatumPlatnosti = CDate(BDateEditPlatnost.EditValue)

        Vyber = CType(BLookUpEditTypVyberu.EditValue, eTypVyberu)
        ' Price settings exist only when a row processor was created, that is for stock-card and
        ' catalog grids.
        If uPrehladavacKarta IsNot Nothing Then
            CharakterCienZmenaDPH = uPrehladavacKarta.NastavCharakterCien()
        End If
        Me.Close()

    End Sub

    Private Sub ZmenDPHKatalog()

        uPrehladavacKarta.DateValue = CDate(BDateEditPlatnost.EditValue)
        uPrehladavacKarta.PovodnaDph = CType(BLookUpEditPovodnaDPH.EditValue, tDphSadzba).Oid
        uPrehladavacKarta.NovaDPH = CType(BLookUpEditNovaDPH.EditValue, tDphSadzba).Oid
        uPrehladavacKarta.PrehladajRiadky(AplikaciaData, uPanel, CType(BLookUpEditTypVyberu.EditValue, eTypVyberu))
        uPanel.RefreshGrid()


    End Sub

    ''' <summary>
    ''' Row processor for catalog items. It rates only rows whose current rate Oid equals PovodnaDph
    ''' and dates the prices whose check boxes are ticked. It reads the form's controls through the
    ''' layout it was given.
    ''' </summary>
    Private Class PrehladavaniePanelGridu_tKartaSkladova
        Inherits PrehladavaniePanelGridu

        Private Const CENA_DPH As String = "CenaDph"
        Private Const CENA_BEZ_DPH As String = "CenaBezDph"
        ''' <summary>
        ''' Suffix for the matching member on linked stock cards, giving names such as
        ''' PlatnostCeny4Neviazana.
        ''' </summary>
        Private Const NEV As String = "Neviazana"
        Private Const PLATNOST_CENY As String = "PlatnostCeny"

        Property DateValue As Date
        Property PovodnaDph As Guid
        Property NovaDPH As Guid

        Private nastaveniaOasis As tNastaveniaOasisGlobal
        Private layoutControl As bLayoutControl
        ''' <summary>
        ''' For either panel type the filter is OznacX = 'I', which limits processing to rows marked
        ''' with an I.
        ''' </summary>
        Public Sub New(ByVal lLayoutControl As bLayoutControl, ByVal lNastaveniaOasis As tNastaveniaOasisGlobal, Optional ByVal panelPrehladavania As uPanelGrid = Nothing)
            layoutControl = lLayoutControl
            nastaveniaOasis = lNastaveniaOasis
            If Not panelPrehladavania Is Nothing Then
                If TypeOf panelPrehladavania Is uPanelGridKatalog Then
                    CustomCriteria = CriteriaOperator.Parse(String.Format("{0} = ?", "OznacX"), {"I"})
                ElseIf TypeOf panelPrehladavania Is uPanelGridKarta Then
                    CustomCriteria = CriteriaOperator.Parse(String.Format("{0} = ?", "OznacX"), {"I"})
                End If
            End If
        End Sub

        ''' <summary>
        ''' Skips rows that are not tKatalog, skips everything when the two rates are the same, and
        ''' skips items whose rate is not the original one. For example, with original 20 and new
        ''' 23, an item at 10 is left untouched.
        ''' </summary>
        Protected Overrides Sub NastavRiadok(ByRef lRow As Object)
            Dim lKarta As tKatalog = Nothing
            If TypeOf lRow Is tKatalog Then
                lKarta = CType(lRow, tKatalog)
            Else
                Exit Sub
            End If

            If PovodnaDph = NovaDPH Then Exit Sub
            If lKarta.DphSadzba.Oid <> PovodnaDph Then Exit Sub

            ' The flags are set before the rate is assigned and cleared at the end, so they are
            ' active only while this one item is being changed.
            lKarta.ZmenaSadzbyDPH = True
            ' The price settings are rebuilt from the form's controls for every processed row.
            lKarta.CharakterCienZmenaDPH = NastavCharakterCien()
            lKarta.ZHromadnejFunkcie = True
            lKarta.WriteLog = True
            ' The new rate is looked up by Oid in the item's own Uow, so the assigned object
            ' belongs to the same unit of work as the item.
            lKarta.DphSadzba = CType(lKarta.Uow.FindObject(GetType(tDphSadzba), CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), NovaDPH)), tDphSadzba)
            Dim lCheckEdit As bCheckEdit
            For i As Integer = 1 To 8
                lCheckEdit = DirectCast(layoutControl.GetControlByName(FormZmenaDPH.CHB_NAME & i.ToString()), bCheckEdit)
                If lCheckEdit.Checked Then
                    ' _dateValue is the backing field of the auto-property DateValue, so this
                    ' writes the date set before processing to PlatnostCeny1 through PlatnostCeny8
                    ' for checked slots.
                    lKarta.SetMemberValue(PLATNOST_CENY & i.ToString(), _dateValue)
                    lKarta.ZapisujCeny(False)
                    If lKarta.SkladoveKarty.Count > 0 Then
                        ' Each linked stock card gets the same date in its
                        ' PlatnostCeny{i}Neviazana member.
                        For Each lItem As tKarta In lKarta.SkladoveKarty
                            lItem.SetMemberValue(PLATNOST_CENY & i.ToString() & NEV, _dateValue)
                        Next
                    End If
                End If
            Next

            lKarta.ZHromadnejFunkcie = False
            lKarta.CharakterCienZmenaDPH = Nothing
            lKarta.ZmenaSadzbyDPH = False

        End Sub

        ''' <summary>
        ''' Returns one value per price slot: a checked slot takes the eCharakterCeny held by its
        ''' radio group, and an unchecked slot gets Nepoužívať. For example, with only boxes 1 and 4
        ''' checked, slots 2, 3 and 5 to 8 come back as Nepoužívať.
        ''' </summary>
        Friend Function NastavCharakterCien() As tKatalog.CharakterCenyZmenaDPH
            Dim lCharakterCien As New tKatalog.CharakterCenyZmenaDPH
            Dim lCheckEdit As bCheckEdit

            For i As Integer = 1 To 8
                lCheckEdit = DirectCast(layoutControl.GetControlByName(FormZmenaDPH.CHB_NAME & i.ToString()), bCheckEdit)
                If lCheckEdit.Checked Then
                    Select Case i
                        Case 1
                            lCharakterCien.CharakterCeny1 = CType(DirectCast(layoutControl.GetControlByName("BRadioGroupVypocetCeny" & i.ToString()), bRadioGroup).EditValue, eCharakterCeny)
                        Case 2
                            lCharakterCien.CharakterCeny2 = CType(DirectCast(layoutControl.GetControlByName("BRadioGroupVypocetCeny" & i.ToString()), bRadioGroup).EditValue, eCharakterCeny)
                        Case 3
                            lCharakterCien.CharakterCeny3 = CType(DirectCast(layoutControl.GetControlByName("BRadioGroupVypocetCeny" & i.ToString()), bRadioGroup).EditValue, eCharakterCeny)
                        Case 4
                            lCharakterCien.CharakterCeny4 = CType(DirectCast(layoutControl.GetControlByName("BRadioGroupVypocetCeny" & i.ToString()), bRadioGroup).EditValue, eCharakterCeny)
                        Case 5
                            lCharakterCien.CharakterCeny5 = CType(DirectCast(layoutControl.GetControlByName("BRadioGroupVypocetCeny" & i.ToString()), bRadioGroup).EditValue, eCharakterCeny)
                        Case 6
                            lCharakterCien.CharakterCeny6 = CType(DirectCast(layoutControl.GetControlByName("BRadioGroupVypocetCeny" & i.ToString()), bRadioGroup).EditValue, eCharakterCeny)
                        Case 7
                            lCharakterCien.CharakterCeny7 = CType(DirectCast(layoutControl.GetControlByName("BRadioGroupVypocetCeny" & i.ToString()), bRadioGroup).EditValue, eCharakterCeny)
                        Case 8
                            lCharakterCien.CharakterCeny8 = CType(DirectCast(layoutControl.GetControlByName("BRadioGroupVypocetCeny" & i.ToString()), bRadioGroup).EditValue, eCharakterCeny)
                    End Select
                Else
                    Select Case i
                        Case 1
                            lCharakterCien.CharakterCeny1 = eCharakterCeny.Nepoužívať
                        Case 2
                            lCharakterCien.CharakterCeny2 = eCharakterCeny.Nepoužívať
                        Case 3
                            lCharakterCien.CharakterCeny3 = eCharakterCeny.Nepoužívať
                        Case 4
                            lCharakterCien.CharakterCeny4 = eCharakterCeny.Nepoužívať
                        Case 5
                            lCharakterCien.CharakterCeny5 = eCharakterCeny.Nepoužívať
                        Case 6
                            lCharakterCien.CharakterCeny6 = eCharakterCeny.Nepoužívať
                        Case 7
                            lCharakterCien.CharakterCeny7 = eCharakterCeny.Nepoužívať
                        Case 8
                            lCharakterCien.CharakterCeny8 = eCharakterCeny.Nepoužívať
                    End Select
                End If
            Next
            Return lCharakterCien
        End Function


    End Class

End Class
End Namespace
