' Drives the edit form for an unclassified device. On a new record it fills in defaults, it keeps
' the organisation, operation and location lookups filtered against each other, and it shows the
' current selection in the window caption. The edited tVtzZariadenieNezaradene object holds five
' user-nameable parameter names. NovyZaznam gives them defaults, LoadInitControls overrides four
' of them when calibration is enabled, and the rename dialog handler copies them back onto the
' layout labels. PopisSchopny marks the details group when the device is not operable and is rerun
' on load, on show and on check change. While the inspection definition collection has rows, the
' group/kind lookup stays locked.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Vtz
Partial Public Class EditNezaradene
    Inherits EditZariadenieBase

#Region "Nastavenie textov podla moznosti definovanych kalibracii"
    Public Sub LoadInitControls()
        ' The current caption and a calibration label are passed to DajTextKalibracia, and its
        ' result becomes the group and form title.
        GroupHlavny.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextKalibracia(GroupHlavny.Text, "Kalibračné zariadenie")
        Me.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextKalibracia(Me.Text, "Kalibračné zariadenie")
        ' Calibration mode uses only four parameters, so their names are set to fixed calibration
        ' meanings and the fifth field is hidden. Otherwise the fifth field is shown again and the
        ' names stay as the object already holds them.
        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Kalibracia Then
            CType(Me.EditObject, tVtzZariadenieNezaradene).NazovPrvehoParametra = "Merací rozsah"
            CType(Me.EditObject, tVtzZariadenieNezaradene).NazovDruhehoParametra = "Presnosť"
            CType(Me.EditObject, tVtzZariadenieNezaradene).NazovTretiehoParametra = "Vstupný signál"
            CType(Me.EditObject, tVtzZariadenieNezaradene).NazovStvrtehoParametra = "Výstupný signál"
            LayoutControlItemPiaty.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            LayoutControlItemPiaty.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
    End Sub

    Private Sub LayoutControlItem14_Click(sender As Object, e As EventArgs)
        ' The dialog works directly on the edited object. After it closes, all five layout
        ' captions are read back from the object so the labels match what the dialog left there.
        Dim zmenaNazvuParametraForm As New ZmenaNazvuParametra(CType(Me.EditObject, tVtzZariadenieNezaradene))
        zmenaNazvuParametraForm.ShowDialog()
        LayoutControlItemPrvy.Text = CType(Me.EditObject, tVtzZariadenieNezaradene).NazovPrvehoParametra
        LayoutControlItemDruhy.Text = CType(Me.EditObject, tVtzZariadenieNezaradene).NazovDruhehoParametra
        LayoutControlItemTreti.Text = CType(Me.EditObject, tVtzZariadenieNezaradene).NazovTretiehoParametra
        LayoutControlItemStvrty.Text = CType(Me.EditObject, tVtzZariadenieNezaradene).NazovStvrtehoParametra
        LayoutControlItemPiaty.Text = CType(Me.EditObject, tVtzZariadenieNezaradene).NazovPiatehoParametra
    End Sub
#End Region

#Region "BarKlik"
    Private Sub NovyZaznam()
        ' In add mode, a form opened from a location gives the new device that location and its
        ' organisation. Both lookups are then disabled so the pair cannot be changed. With any
        ' other parent, or none, both lookups stay editable.
        If Me.EditMod = Fw.Win.EditMod.Pridanie Then
            If ParentObject IsNot Nothing Then
                If TypeOf Me.ParentObject Is tUmiestnenie Then
                    CType(Me.EditObject, tVtzZariadenieNezaradene).Organizacia = (CType(Me.ParentObject, tUmiestnenie)).Organizacia
                    BGridLookUpEditXnoOrganizacia.EditValue = CType(Me.EditObject, tVtzZariadenieNezaradene).Organizacia
                    BGridLookUpEditXnoOrganizacia.Enabled = False
                    CType(Me.EditObject, tVtzZariadenieNezaradene).UmiestnenieObjekt = CType(Me.ParentObject, tUmiestnenie)
                    BLookUpEditXnoUmiestnenie.EditValue = CType(Me.EditObject, tVtzZariadenieNezaradene).UmiestnenieObjekt
                    BLookUpEditXnoUmiestnenie.Enabled = False
                End If
            End If
            ' In add mode these defaults are written unconditionally and replace whatever names
            ' the object held at this point.
            CType(Me.EditObject, tVtzZariadenieNezaradene).NazovPrvehoParametra = "Prvý parameter"
            CType(Me.EditObject, tVtzZariadenieNezaradene).NazovDruhehoParametra = "Druhý parameter"
            CType(Me.EditObject, tVtzZariadenieNezaradene).NazovTretiehoParametra = "Tretí parameter"
            CType(Me.EditObject, tVtzZariadenieNezaradene).NazovStvrtehoParametra = "Štvrtý parameter"
            CType(Me.EditObject, tVtzZariadenieNezaradene).NazovPiatehoParametra = "Piaty parameter"
        End If
        ' In edit mode only names that are Nothing get a default. A record saved without names
        ' gets the defaults, while an existing name, even an empty string, is kept.
        If Me.EditMod = Fw.Win.EditMod.Oprava Then
            If CType(Me.EditObject, tVtzZariadenieNezaradene).NazovPrvehoParametra Is Nothing Then
                CType(Me.EditObject, tVtzZariadenieNezaradene).NazovPrvehoParametra = "Prvý parameter"
            End If
            If CType(Me.EditObject, tVtzZariadenieNezaradene).NazovDruhehoParametra Is Nothing Then
                CType(Me.EditObject, tVtzZariadenieNezaradene).NazovDruhehoParametra = "Druhý parameter"
            End If
            If CType(Me.EditObject, tVtzZariadenieNezaradene).NazovTretiehoParametra Is Nothing Then
                CType(Me.EditObject, tVtzZariadenieNezaradene).NazovTretiehoParametra = "Tretí parameter"
            End If
            If CType(Me.EditObject, tVtzZariadenieNezaradene).NazovStvrtehoParametra Is Nothing Then
                CType(Me.EditObject, tVtzZariadenieNezaradene).NazovStvrtehoParametra = "Štvrtý parameter"
            End If
            If CType(Me.EditObject, tVtzZariadenieNezaradene).NazovPiatehoParametra Is Nothing Then
                CType(Me.EditObject, tVtzZariadenieNezaradene).NazovPiatehoParametra = "Piaty parameter"
            End If
        End If
    End Sub

    Public Overrides Sub BarKlikNovy()
        ' The base handler runs first, then the defaults and parent-derived values are applied,
        ' and focus moves to the evidence number field.
        MyBase.BarKlikNovy()
        NovyZaznam()
        BTextEditEvidencneCislo.Focus()
    End Sub
#End Region

#Region "Zmeny comboboxov a formulara"

    ''' <summary>
    ''' Changing the operation refilters only the location lookup, using both organisation and
    ''' operation, and then rebuilds the caption.
    ''' </summary>
    Private Sub ZmenaPriPrevadzke(sender As System.Object, e As System.EventArgs) Handles BGridLookUpEditXnoPrevadzka.EditValueChanged 'Umiestnenia budu podla organizacie
        NastavLookupyPodlaOrganizacieAPrevadzky()
        SetFormText()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacieAPrevadzky()
        SpolFunES.NastavFilterPodlaOrganizacieAPrevadzky(BLookUpEditXnoUmiestnenie, BGridLookUpEditXnoOrganizacia, BGridLookUpEditXnoPrevadzka)
    End Sub

    ''' <summary>
    ''' Changing the organisation refilters both the operation and location lookups by the new
    ''' organisation, then rebuilds the caption.
    ''' </summary>
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged  'Prevadzky budu podla organizacie
        NastavLookupyPodlaOrganizacie()
        SetFormText()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditXnoPrevadzka, BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(BLookUpEditXnoUmiestnenie, BGridLookUpEditXnoOrganizacia)
    End Sub

    ''' <summary>
    ''' The caption is rebuilt from "Zariadenie" each time, so repeated changes do not stack. Each
    ''' selected lookup appends " / " plus its text, and empty ones are skipped. For example,
    ''' organisation A, no operation and location B give "Zariadenie / A / B". The organisation and
    ''' operation use Nazov, and the location uses Popis.
    ''' </summary>
    Private Sub SetFormText()
        Me.Text = "Zariadenie"
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim organizacia As tOrganizacia = CType(BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
            Me.Text = String.Format("{0} / {1}", Me.Text, organizacia.Nazov)
        End If
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim prevadzka As tPrevadzka = CType(BGridLookUpEditXnoPrevadzka.EditValue, tPrevadzka)
            Me.Text = String.Format("{0} / {1}", Me.Text, prevadzka.Nazov)
        End If
        If DataSpolFun.MaHodnotu(BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim umiestnenie As tUmiestnenie = CType(BLookUpEditXnoUmiestnenie.EditValue, tUmiestnenie)
            Me.Text = String.Format("{0} / {1}", Me.Text, umiestnenie.Popis)
        End If
    End Sub

    Private Sub PopisSchopny()
        ' In read-only mode the heading is always neutral, whatever the device state.
        If Me.EditMod <> Fw.Win.EditMod.REadOnly Then
            ' A device that is not operable gets a red heading and a warning image. The text also
            ' mentions a missed inspection when TrebaPrehliadku is set. Otherwise text, colour and
            ' image are reset so an earlier warning does not remain.
            If Not CType(Me.EditObject, tVtzZariadenieNezaradene).PrevadzkySchopne Then
                If CType(Me.EditObject, tVtzZariadenieNezaradene).TrebaPrehliadku Then
                    GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky, nevykonaná prehliadka)"
                Else
                    GroupPodrobnosti.Text = "Podrobnosti (neschopné prevádzky)"
                End If
                GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Red
                GroupPodrobnosti.CaptionImage = My.Resources.zmeskane
            Else
                GroupPodrobnosti.Text = "Podrobnosti"
                GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
                GroupPodrobnosti.CaptionImage = Nothing
            End If
        Else
            GroupPodrobnosti.Text = "Podrobnosti"
            GroupPodrobnosti.AppearanceGroup.ForeColor = Color.Black
            GroupPodrobnosti.CaptionImage = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the heading when the check box changes.
    ''' </summary>
    Private Sub BCheckEditVyhovujeStavu_CheckedChanged(sender As Object, e As EventArgs)
        PopisSchopny()
    End Sub

    Private Sub EditNezaradene_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Skipped in the designer so the edit object's state is not evaluated there.
        If Not Systemove.IsDesignMode Then
            PopisSchopny()
        End If
    End Sub

    Public Overrides Sub FormLoad()
        ' Applies the operability heading on load. The Shown handler and the check-box handler
        ' reapply it later.
        PopisSchopny()
    End Sub

#End Region

#Region "Klik na definicie prehliadok"

    Private Sub BSimpleButtonDefiniciaPrehliadok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonDefiniciaPrehliadok.Click
        ' The generator receives the edited object, a string naming this device type, the device's
        ' group and the collection that receives the definitions.
        SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(EditObject, "ZariadenieNezaradene", CType(Me.EditObject, tZariadenie).Skupina, CType(Me.EditObject, tVtzZariadenieNezaradene).DefiniciePrehliadok)
    End Sub

    Public Sub EditNezaradene_ZmenaRiadkovGridu() Handles UPanelGridDefiniciaPrehliadky.ZmenaRiadkovGridu
        ' The group/kind lookup is enabled only while there are no inspection definitions, because
        ' the definitions are generated from the chosen group. A Nothing collection leaves the
        ' lookup as it was.
        Dim kolekcia As XPCollectionSun = CType(EditObject, tVtzZariadenieNezaradene).DefiniciePrehliadok
        If Not kolekcia Is Nothing Then
            If kolekcia.Count < 1 Then
                BLookUpEditXnoSkupinaDruh.Enabled = True
            Else
                BLookUpEditXnoSkupinaDruh.Enabled = False
            End If
        End If
    End Sub
#End Region

End Class
End Namespace
