' A detail editor for one item of a tDokladVI document, built on the EditPol base form. The full
' constructor hands the designer controls to the base class, binds the date, tag and manufacturer
' editors, then locks every control except those three. During a save the unit of work's
' application logic is switched off and afterwards restored, with a field carrying the earlier
' value between the two events. When the item's catalog has a JKPOV value, a fuel recalculation
' dialog can be opened, and its toolbar button follows the same checks.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel

Public Class EditPolDoplnujuceUdajeVI

    Inherits EditPol

#Region " Polozka "


    ''' <summary>
    ''' Unlike the other constructor, this one skips InitProperties, so the base-class control
    ''' fields and data bindings stay unset.
    ''' </summary>
    Public Sub New()

        InitializeComponent()
        NastavReadOnly()

    End Sub

    ''' <summary>
    ''' CType throws InvalidCastException if ParentDoklad is not a tDokladVI.
    ''' </summary>
    Private ReadOnly Property ParentDokladVI() As tDokladVI
        Get
            Return CType(ParentDoklad, tDokladVI)
        End Get
    End Property

    ''' <summary>
    ''' Order matters: InitProperties needs the controls from InitializeComponent, and
    ''' NastavReadOnly runs last so its locking wins over earlier setup.
    ''' </summary>
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)

        MyBase.New(EDP)

        InitializeComponent()
        InitProperties()
        InitPolControls()
        Me.BarBackgroundColor = ObneDor.EcoSun.Data.Konstanty.BackColorVI
        NastavReadOnly()
    End Sub

    ''' <summary>
    ''' Locks everything first, then reopens only the date, tag text and manufacturer lookup
    ''' editors.
    ''' </summary>
    Public Overloads Sub NastavReadOnly()

        SetReadOnlyOnAllControls(Me, True)

        LayoutControlItem6.Enabled = False
        BDateEditDatum.ReadOnly = False
        BTextEditCVDvyrAkaTag.ReadOnly = False
        BLookUpEditXnoVyrobca.ReadOnly = False

    End Sub

    Private Sub InitProperties()
        ' A single CenyNaKarte instance is shared by the parent document and the item's DokladFS,
        ' so both see the same prices.
        ParentDokladVI.CenyNaKarte = New CenyNaKarte(True)
        CType(EditObject, tPolFS).DokladFS.CenyNaKarte = ParentDokladVI.CenyNaKarte
        ' Designer controls are copied into base-class fields so that EditPol logic acts on this
        ' form's editors.
        pLayVyrCisla = LayoutControlItemVyrCisla
        pbSimpleButtonVyrobneCisla = bSimpleButtonVyrobneCisla
        pbSearchLookUpEditKarta = BSearchLookUpEditKarta
        pbLookUpEditXpcSklad = BLookUpEditXpcSklad
        pbTextEditNazov = BTextEditNazov
        pbLookUpEditMJ = BLookUpEditMJ
        pbCalcEditKusy = BCalcEditKusy
        pbCalcEditKusyMJ = BCalcEditKusyMJ
        pLayEditKusyMJ = layEditKusyMJ
        plblMJ = lblMJ
        pbCalcEditCena = BCalcEditCena
        pbButtonEditVyhladat = BButtonEditVyhladat
        pbRTFpanel = RTFpanelPol
        TabbedControlGroupPol = TabbedControlGroup1
        GroupTextPol = GroupText
        GroupPolozkaPol = GroupPolozka
        pBLabelControlStav = BLabelControlStav
        pBLayoutSarze = laySarze
        pbSimpleButtonSarze = BSimpleButtonSarze
        pbSearchLookUpEditZakazka = bSearchLookUpEditZakazka
        pbLayZakazka = bLayZakazka
        pbLayTagNum1 = bLayTagNum1
        pbCalcEditTagNum1 = bCalcEditTagNum1
        ' The price field is shown only when the Welsalio or Bratetra flag is on.
        If Not AplikaciaDataEcoSun.SpolocneAppData.Welsalio AndAlso Not AplikaciaDataEcoSun.SpolocneAppData.Bratetra Then
            LayoutControlItem7.ContentVisible = False
        End If
        BindXpoDateEdit(BDateEditDatum, "Datum1")
        BindXpoTextEdit(BTextEditCVDvyrAkaTag, "Tag")
        ' Only organizations whose contact source is "Výrobca" are offered; the chosen one is
        ' stored in OrganizaciaOid.
        BindXpoLookupViewGuid(BLookUpEditXnoVyrobca, "Nazov", GetView(Of tOrganizacia)(CriteriaOperator.Parse("ZdrojKontaktu.Zdroj=?", "Výrobca"), Nothing), _
                                "OrganizaciaOid", New String() {"ICO", "Nazov", String.Format("{0}.{1}", "FakturacnaAdresa", "CelaAdresa"), _
                                String.Format("{0}.{1}", "ZdrojKontaktu", "Zdroj")}, 0)
    End Sub

    Protected Overrides Sub InitCriteriaPreDoklad()

        Call MyBase.InitCriteriaPreDoklad()

    End Sub

    Public Overloads Overrides Function BeforeSave(ByVal TypSave As ObneDor.Fw.Win.SavedType) As ObneDor.Fw.Win.OdpovedPredSaved

        Return MyBase.BeforeSave(TypSave)

    End Function

    ''' <summary>
    ''' Keeps the unit of work flag from BeforeEditObjectSave until AfterSave restores it.
    ''' </summary>
    Dim odlozAplikacnaLogikaVypnuta As Boolean

    Private Sub BeforeSaveEvent() Handles MyBase.BeforeEditObjectSave
        odlozAplikacnaLogikaVypnuta = EditUnitOfWork.AplikacnaLogikaVypnuta
        ' The save runs with application logic off; it comes back on only when AfterSave is
        ' raised.
        EditUnitOfWork.AplikacnaLogikaVypnuta = True
    End Sub

    Private Sub AfterSaveEvent() Handles MyBase.AfterSave
        ' Vratim hodnotu
        EditUnitOfWork.AplikacnaLogikaVypnuta = odlozAplikacnaLogikaVypnuta
    End Sub

    Public Overrides Sub SpustPrepocetObjemu()
        MyBase.SpustPrepocetObjemu()

        If EditPolozka.Katalog Is Nothing OrElse pbSearchLookUpEditKarta.EditValue Is Nothing Then
            Return
        End If

        ' The dialog opens only for tDokladVI documents with a non-empty JKPOV; a failed cast to
        ' tPolFS is swallowed, so nothing is shown.
        If TypeOf EditPolozka.DokladFenrevel Is tDokladVI AndAlso Not String.IsNullOrEmpty(EditPolozka.Katalog.JKPOV) Then
            Try
                Dim frmPrepocet As New BenzolPrepocetNafty(AplikaciaWin, CType(EditPolozka, tPolFS))
                frmPrepocet.ShowDialog()
            Catch ex As InvalidCastException
            End Try
        End If
    End Sub

    Public Overrides Sub ViditelnostPrepocetObjemu()
        MyBase.ViditelnostPrepocetObjemu()

        ' Same catalog, card and JKPOV checks as SpustPrepocetObjemu, but without the document
        ' type check.
        BarButtonPrepocetNafty.Enabled = EditPolozka.Katalog IsNot Nothing AndAlso pbSearchLookUpEditKarta.EditValue IsNot Nothing _
         AndAlso Not String.IsNullOrEmpty(EditPolozka.Katalog.JKPOV)
    End Sub

    Private Sub EditPolDoplnujuceUdajeVI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        EnterKlavesControlsInicializacia(BLayoutControl1)
    End Sub

#End Region

End Class

End Namespace
