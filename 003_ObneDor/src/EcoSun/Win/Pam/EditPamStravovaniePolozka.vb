' Edits one meal item: it lets the user pick an employment record (limited to those whose
' parameters name an own catering facility), a meal rate, a date, a meal count and a rate lock,
' and shows the resulting amounts. Choosing a rate copies its per-meal amounts into the item
' unless the stored item is already locked. Before validation, a new item or one whose rate
' changed has the rate re-applied with the lock briefly lifted. The display amounts are refreshed
' after each relevant change and after saving.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class EditPamStravovaniePolozka
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' In design mode the form stops after InitializeComponent, so no binding runs without an
        ' edited object.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        InitProperties()
    End Sub

#End Region

#Region " Init Properties "
    Private Sub InitProperties()
        Dim pam As tPamStravovaniePolozka = CType(Me.EditObject, tPamStravovaniePolozka)

        BindSearchLookUpEdit(BSearchLookUpEditPracovnyPomer, "CelyNazovPP", _
            New Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(tPamPracovnyPomer), _
            CriteriaOperator.Parse(String.Format("{0}.{1}=?", "Parametre", "PrispevokNaStravuSposob"), enumSposobStravovania.Vlastne_stravovacie_zariadenie)), _
            "PracovnyPomer!", _
            New String() {"Cislo", "Zamestnanec.PriezviskoMenoTitul"}, 0)

        Dim critSadzba As CriteriaOperator = Nothing
        Dim fPamStravovanieFaktura As tPamStravovanieFaktura = pam.Faktura
        ' An item not yet tied to an invoice takes the invoice from the parent object the form was
        ' opened from.
        If fPamStravovanieFaktura Is Nothing Then fPamStravovanieFaktura = TryCast(Me.ParentObject, tPamStravovanieFaktura)
        ' With no invoice or no unit, critSadzba stays Nothing and the rate lookup is not filtered
        ' by these conditions.
        If fPamStravovanieFaktura Is Nothing = False AndAlso fPamStravovanieFaktura.Jednotka Is Nothing = False Then critSadzba = CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Jednotka", "Aktivna"), fPamStravovanieFaktura.Jednotka, True)
        BindSearchLookUpEdit(BSearchLookUpEditSadzba, "CenaJedla", _
            New Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(tPamStravovaciaCena), critSadzba), _
            "Sadzba!", _
            New String() {"CenaJedla", "PrispevokZamestnavatela", "PrispevokSocFond", "DoplatokZamestnanca", "PlatiOd", "PlatiDo"}, 0)

        BindXpoDateEdit(BDateEditDatumPoskytnutia, "DatumPoskytnutia")
        BindXpoTextEdit(BCalcEditPocetJedal, "PocetJedal")
        BindXpoCheckEdit(BCheckEditZamokSadzby, "ZamokSadzby")

        InitPanels()
    End Sub

    Private Sub BSearchLookUpEditSadzba_Validated(sender As Object, e As System.EventArgs) Handles BSearchLookUpEditSadzba.Validated
        AktualizujSadzbu()
        AktualizujVypocet()
    End Sub

    Public Overrides Sub InitPanels()
        MyBase.InitPanels()

        Dim pam As tPamStravovaniePolozka = TryCast(Me.EditObject, tPamStravovaniePolozka)
        If pam Is Nothing Then Exit Sub

        ' The lock is read from the stored value, so ticking the checkbox makes the fields
        ' read-only only after a save, when AfterSave calls InitPanels again.
        Dim jeUzamknuta As Boolean = JeSadzbaUzamknuta(pam)
        BSearchLookUpEditSadzba.Properties.ReadOnly = jeUzamknuta
        BCheckEditZamokSadzby.Properties.ReadOnly = jeUzamknuta
        AktualizujVypocet()
    End Sub

    Private Function JeSadzbaUzamknuta(ByVal polozka As tPamStravovaniePolozka) As Boolean
        ' A new item is never locked; otherwise the persisted ZamokSadzby decides, with False when
        ' no old value exists.
        Return Me.EditUnitOfWork.IsNewObject(polozka) = False AndAlso CBool(polozka.GetOldValue("ZamokSadzby", False))
    End Function

    Private Sub AktualizujSadzbu()
        Dim pam As tPamStravovaniePolozka = TryCast(Me.EditObject, tPamStravovaniePolozka)
        If pam Is Nothing OrElse JeSadzbaUzamknuta(pam) Then Exit Sub

        Dim fSadzba As tPamStravovaciaCena = pam.Sadzba
        ' With no rate selected, all four per-meal amounts become zero.
        pam.CenaJedla = If(fSadzba Is Nothing, 0D, fSadzba.CenaJedla)
        pam.PrispevokZamestnavatelaJedlo = If(fSadzba Is Nothing, 0D, fSadzba.PrispevokZamestnavatela)
        pam.PrispevokSocFondJedlo = If(fSadzba Is Nothing, 0D, fSadzba.PrispevokSocFond)
        pam.DoplatokZamestnancaJedlo = If(fSadzba Is Nothing, 0D, fSadzba.DoplatokZamestnanca)
    End Sub

    Private Sub EditPamStravovaniePolozka_BeforeValidate() Handles Me.BeforeValidate
        Dim pam As tPamStravovaniePolozka = CType(Me.EditObject, tPamStravovaniePolozka)
        ' An existing item whose rate equals the stored one skips this block and keeps its current
        ' amounts.
        If Me.EditUnitOfWork.IsNewObject(pam) OrElse Object.Equals(pam.GetOldValue("Sadzba", Nothing), pam.Sadzba) = False Then
            Dim povodnyZamok As Boolean = pam.ZamokSadzby
            Try
                ' Unless the stored item is locked, the lock is cleared for the PouziSadzbu call;
                ' the Finally restores the user's checkbox value even if that call throws.
                If JeSadzbaUzamknuta(pam) = False Then pam.ZamokSadzby = False
                pam.PouziSadzbu()
            Finally
                pam.ZamokSadzby = povodnyZamok
            End Try
        End If
        AktualizujVypocet()
    End Sub

    Public Overrides Function Save(ByVal TypSave As SavedType) As Boolean
        ' The cursor is saved here so the Finally can restore it whatever the base Save leaves.
        Dim savedCursor As Cursor = Cursor.Current
        Try
            Return MyBase.Save(TypSave)
        Catch ex As Fw.Data.ExceptionValidaciaCommit
            ' A commit validation failure is shown to the user and reported as a failed save
            ' instead of propagating; other exceptions still propagate.
            Me.SaveStatus = eSaveStatus.Notok
            Me.EditObjektCommited = False
            Info.Zakaz(ex.Message)
            Return False
        Finally
            Cursor.Current = savedCursor
        End Try
    End Function

    Private Sub EditPamStravovaniePolozka_AfterSave() Handles Me.AfterSave
        InitPanels()
    End Sub

    Private Sub BCalcEditPocetJedal_Validated(sender As Object, e As System.EventArgs) Handles BCalcEditPocetJedal.Validated
        AktualizujVypocet()
    End Sub

    Private Sub AktualizujVypocet()
        Dim pam As tPamStravovaniePolozka = TryCast(Me.EditObject, tPamStravovaniePolozka)
        If pam Is Nothing Then Exit Sub

        ' These fields are set by hand rather than bound, so each caller must run this after
        ' changing the count or the rate.
        BCalcEditCenaJedla.EditValue = pam.CenaJedla
        BCalcEditZamestnavatel.EditValue = pam.SumaZamestnavatel
        BCalcEditSocFond.EditValue = pam.SumaSocFond
        BCalcEditZamestnanec.EditValue = pam.SumaZamestnanec
    End Sub


#End Region

End Class

End Namespace
