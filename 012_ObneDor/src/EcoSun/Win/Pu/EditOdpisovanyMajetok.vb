' Runs the edit form for one depreciable asset record. Building the form binds each editor to a
' property of the edited object and fills the lookups. Locations, and most of the
' responsible-person list, are limited to the application's own organization. A record opened with
' EditMod 0 is given the next free evidence number in the current year's range. Child grids,
' attachments and the RTF note are built per tab when the tab control raises PageInit. The
' application type evSunZohlUJ hides the three account fields and the monthly depreciation tab.
' Choosing a depreciation account can fill an empty HS from that account.
Imports System.Windows.Forms
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class EditOdpisovanyMajetok

    Sub New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' InitProperties reads EditObject and EditUnitOfWork, so it runs only after the base
    ''' constructor and InitializeComponent. The parameterless constructor above never calls it, so
    ''' its editors stay unbound.
    ''' </summary>
    Public Sub New(lEDP As ObneDor.Fw.Win.EditDetailParametre)

        MyBase.New(lEDP)

        InitializeComponent()

        InitProperties()

    End Sub

    Private Sub InitProperties()

        BindXpoTextEdit(Me.BCalcEditCislo, "EvidCislo")
        BCalcEditCislo.SetFormatInteger()

        BindXpoTextEdit(Me.BTextEditJKPOV, "Jkpov")

        BindXpoLookupView(Me.BLookUpEditDruh, "Polozka", Me.GetView(Of ObneDor.EcoSun.Data.tDruhMajetok)(), "Druh!", {"Polozka", "KodProdukcie"})

        BindXpoLookupView(Me.BLookUpEditHS, "Cislo", Me.GetView(Of ObneDor.EcoSun.Data.tHS)(), "HS!", {"Cislo"})

        ' Only locations whose Organizacia matches the own organization's Oid are offered. The
        ' same organization is also handed to the lookup as PomocnyObjekt below.
        Dim lView As ObneDor.Fw.Data.XpViewSun = Me.GetView(Of ObneDor.EcoSun.Data.tUmiestnenie)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia.Oid=?", DirectCast(EditUnitOfWork.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))

        BindXpoLookupView(Me.BLookUpEditUmiest, "Popis", lView, "Umiestnenie!", {"Miesto", "Popis"})
        BLookUpEditUmiest.PomocnyObjekt = DirectCast(EditUnitOfWork.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia

        BindImageComboBoxEditEnum(Me.BImageComboBoxTypMajetku, GetType(ObneDor.EcoSun.Data.eMajetokTyp), "Typ", False)

        BindXpoLookupView(Me.BLookUpEditUcetMajetku, "Ucet", Me.GetView(Of ObneDor.EcoSun.Data.tUcetAnalytika)(ObneDor.EcoSun.Data.DataSpolfunEcoSun.DajCriteriaAnalytUcet()), "UcetMajetku!", {"Ucet"})

        BindXpoLookupView(Me.BLookUpEditUcetOdpisov, "Ucet", Me.GetView(Of ObneDor.EcoSun.Data.tUcetAnalytika)(ObneDor.EcoSun.Data.DataSpolfunEcoSun.DajCriteriaAnalytUcet()), "UcetOdpisov!", {"Ucet"})

        BindXpoLookupView(Me.BLookUpEditUcetOpravok, "Ucet", Me.GetView(Of ObneDor.EcoSun.Data.tUcetAnalytika)(ObneDor.EcoSun.Data.DataSpolfunEcoSun.DajCriteriaAnalytUcet()), "UcetOpravok!", {"Ucet"})

        BindXpoTextEdit(Me.BTextEditNazov, "Nazov")

        BindXpoTextEdit(Me.BTextEditTypPopis, "TypPopis")

        BindSearchLookUpEditLinq(BSearchLookUpEditLinqOrganizacia, "Nazov", Me.GetQuery(Of ObneDor.EcoSun.Data.tOrganizacia)(), "Dodavatel!", SpolFunES.GetStlpceOrganizacia(Me.AplikaciaData))

        BindXpoTextEdit(Me.BTextEditPoistnaZmluva, "PoistnaZmluva")

        ' The list offers the record's current responsible person plus every person of the own
        ' organization. A person from another organization who is already assigned therefore stays
        ' visible. When Zodpovedny is Nothing, the ?. operator passes Nothing as the first
        ' parameter, so only the organization part can match.
        Dim vw As ObneDor.Fw.Data.XpViewSun = Me.GetView(Of ObneDor.EcoSun.Data.tOsoba)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid=? or Organizacia.Oid=?", CType(Me.EditObject, ObneDor.EcoSun.Data.tOdpisovanyMajetok).Zodpovedny?.Oid, DirectCast(EditUnitOfWork.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))

        BindXpoLookupView(Me.BLookUpEditZodpovedny, "Priezvisko", vw, "Zodpovedny!", {"Priezvisko"})

        BindXpoTextEdit(Me.BTextEditVyrobneCislo, "VyrobneCislo")
        BindXpoTextEdit(Me.BTextEditVyrobca, "Vyrobca")

        BindXpoTextEdit(Me.BCalcEditRokVyroby, "RokVyroby")
        BCalcEditRokVyroby.SetFormatInteger()

        BindXpoLookupView(Me.BLookUpEditKrajinaPovodu, "Stat", Me.GetView(Of ObneDor.EcoSun.Data.tStat)(), "Krajina!", {"Stat"})

        BindXpoLookupView(Me.BLookUpEditXpcKategoria1, "Nazov", Me.GetView(Of ObneDor.EcoSun.Data.tKategoriaMajetku1)(), "Kategoria1!", {"Nazov"})

        BindXpoTextEdit(Me.BCalcEditNadobudaciaHodnota, "VfpNadobudaciaHodnota")
        ' Shows the acquisition value with two decimals and no thousands separator.
        BCalcEditNadobudaciaHodnota.SetFormat("###0.00")
        BindXpoDateEdit(Me.BDateEditDatum, "DatumNadobudnutia")
        Me.BDateEditDatum.Enabled = True

        BindXpoCheckEdit(Me.BCheckEditNeplatny, "Neplatny")
        BindXpoCheckEdit(Me.BCheckEditNeodpisovany, "Neodpisovany")
        BindSearchLookUpEditLinq(BSearchLookUpEditLinqVozidlo, "SpzNazov", Me.GetQuery(Of ObneDor.EcoSun.Data.tMotoroveVozidlo)(), "Vozidlo!", {"VozidloSpz", "VozidloNazov"})

        ' Numbering runs only when EditMod is 0. In other modes the stored EvidCislo is left as
        ' loaded.
        If Me.EditMod = 0 Then
            Dim lObj As ObneDor.EcoSun.Data.tOdpisovanyMajetok = Me.EditObject
            lObj.EvidCislo = Me.DajVolneEvidencneCislo(lObj)
        End If


        Me.InitPanels()

    End Sub

    ''' <summary>
    ''' The range comes from the last two digits of the current year. For example, two-digit year 7
    ''' gives 7000 to 7999. The query reads EvidCislo values in that range through the object's
    ''' session. The result is the highest value found plus one, so gaps below the maximum are not
    ''' reused. If no number is found, it returns the start of the range, for example 7000. If 7999
    ''' is already used, the result is 8000, which lies in the following year's range.
    ''' </summary>
    Private Function DajVolneEvidencneCislo(objekt As ObneDor.EcoSun.Data.tOdpisovanyMajetok) As Int32

        Dim aktualnyRok As Int32 = Date.Now.Year
        Dim poslDvojcifrie As Int32 = CType(aktualnyRok Mod 100, Int32)

        Dim cisloOd As Int32 = poslDvojcifrie * 1000
        Dim cisloDo As Int32 = (poslDvojcifrie + 1) * 1000 - 1

        Dim lPouziteCisla As List(Of Long) = (From x As ObneDor.EcoSun.Data.tOdpisovanyMajetok In New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tOdpisovanyMajetok)(objekt.Session) _
                         Where x.EvidCislo >= cisloOd AndAlso x.EvidCislo <= cisloDo _
                         Select x.EvidCislo).ToList

        ' EvidCislo is read as Long, and CInt narrows the maximum back to Int32. cisloOd - 1 makes
        ' an empty range return cisloOd after the increment.
        Dim lMaxUsedNumber As Int32 = CInt(If(lPouziteCisla.Any, lPouziteCisla.Max, cisloOd - 1))

        Return lMaxUsedNumber + 1
    End Function

    ''' <summary>
    ''' Each branch builds content only for the page that raised PageInit. The three grids edit
    ''' child collections through their own detail forms. Attachments pass no form type and use the
    ''' EcoSun file grid. The note tab binds an RTF panel directly to Poznamka instead of adding a
    ''' grid.
    ''' </summary>
    Private Sub BXtraTabControlZalozky_PageInit(page As ObneDor.Fw.Win.bXtraTabPage) Handles BXtraTabControlZalozky.PageInit
        If page Is tabPohyby Then
            Dim lPanelGridPriloha As New ObneDor.Fw.Win.uPanelGrid
            page.AddPanel(lPanelGridPriloha, Me.LayNew)
            lPanelGridPriloha.InitAsChildEdit(Me.EditObject, "Pohyby", GetType(EditPohybMajetok), Me.AplikaciaWin, True)
        ElseIf page Is tabOdpisyRocne Then
            Dim lPanelGridPriloha As New ObneDor.Fw.Win.uPanelGrid
            page.AddPanel(lPanelGridPriloha, Me.LayNew)
            lPanelGridPriloha.InitAsChildEdit(Me.EditObject, "OdpisyRocne", GetType(EditOdpisRocnyMajetok), Me.AplikaciaWin, True)
        ElseIf page Is tabOdpisyMesacne Then
            Dim lPanelGridPriloha As New ObneDor.Fw.Win.uPanelGrid
            page.AddPanel(lPanelGridPriloha, Me.LayNew)
            lPanelGridPriloha.InitAsChildEdit(Me.EditObject, "OdpisyMesacne", GetType(EditOdpisMesacnyMajetok), Me.AplikaciaWin, True)
        ElseIf page Is tabPrilohy Then
            Dim lPanelGridPriloha As New uPanelGridFileEcoSun
            page.AddPanel(lPanelGridPriloha, Me.LayNew)
            lPanelGridPriloha.InitAsChildEdit(Me.EditObject, "Prilohy", Nothing, Me.AplikaciaWin, True)
        ElseIf page Is tabPoznamka Then
            Dim lRTF As New ObneDor.Fw.Win.RTFpanel
            page.AddUserControl(lRTF)
            BindXpoRtfPanel(lRTF, "Poznamka")
        End If
    End Sub

    Private Sub BXtraTabControl1_InitVisibility(tabControl As ObneDor.Fw.Win.bXtraTabControl) Handles BXtraTabControlZalozky.InitVisibility
        ' The monthly depreciation tab is hidden for the same application type that hides the
        ' account fields in the Load handler.
        tabOdpisyMesacne.Visibility = Not (Me.AplikaciaData.ROT.Aplikacia = Fw.Base.eAplikaciaTyp.evSunZohlUJ)
    End Sub

    ''' <summary>
    ''' When a new vehicle is created from this lookup in EditMod 0, its name is prefilled with the
    ''' asset's Nazov. The cast requires the form to be EditVozidlo.
    ''' </summary>
    Private Sub BSearchLookUpEditLinqVozidlo_BeforeEditFormShowDialog(ByRef EditForm As ObneDor.Fw.Win._frmEditDetail) Handles BSearchLookUpEditLinqVozidlo.BeforeEditFormShowDialog
        If EditForm.EditMod = 0 Then
            Dim lVozidlo As ObneDor.EcoSun.Data.tMotoroveVozidlo = CType(EditForm, EditVozidlo).EditObject
            lVozidlo.VozidloNazov = CType(Me.EditObject, ObneDor.EcoSun.Data.tOdpisovanyMajetok).Nazov
        End If
    End Sub

    Private Sub EditOdpisovanyMajetok_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' For evSunZohlUJ, the three account layout items are hidden. Their bindings from
        ' InitProperties remain in place.
        If Me.AplikaciaData.ROT.Aplikacia = Fw.Base.eAplikaciaTyp.evSunZohlUJ Then

            Me.BLayoutControlItemUcetMajetku.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.BLayoutControlItemUcetOdpisov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.BLayoutControlItemUcetOpravok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        End If
    End Sub

    Private Sub BLookUpEditUcetOdpisov_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditUcetOdpisov.EditValueChanged
        'Podla neho urci Hs
        If Me.BLookUpEditUcetOdpisov.EditValue IsNot Nothing Then
            ' EditValue holds the selected account's Oid, and the matching object is loaded
            ' through the form's unit of work.
            Dim lUcetAnalytika As ObneDor.EcoSun.Data.tUcetAnalytika = Me.EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", Me.BLookUpEditUcetOdpisov.EditValue))

            ' HS is filled only while it is still empty, so a value the user already chose is
            ' never overwritten. An account without HS leaves the field unchanged.
            If Me.BLookUpEditHS.EditValue Is Nothing Then
                If lUcetAnalytika.HS IsNot Nothing Then
                    Me.BLookUpEditHS.EditValue = lUcetAnalytika.HS.Oid
                End If
            End If
        End If

    End Sub

End Class
End Namespace
