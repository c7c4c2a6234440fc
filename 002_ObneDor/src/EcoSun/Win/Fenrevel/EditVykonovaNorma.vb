' Edit form for one tVykonovaNorma record. Each constructor calls InitControls after
' InitializeComponent unless in design mode, and InitControls binds the record's fields to
' editors, formats numeric editors and hides or locks layout items according to global settings.
' For a record in new mode, Activated and AfterSave attach the parent tKatalog as Vyrobok and
' assign a fresh Oid. Changing the operation or the norm minutes queues ZmenSadzby, which shows or
' hides the cuts field from the chosen operation's ZadavatRezy.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.ComponentModel
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.Xpo
Namespace EcoSun.Win.Fenrevel
Public Class EditVykonovaNorma
    Public Delegate Sub InvokeDelegate()
    Sub New()
        MyBase.New()

        ' In design mode the constructor returns before InitializeComponent and InitControls, so
        ' no controls are built or bound.
        If (Systemove.IsDesignMode) Then Exit Sub
        InitializeComponent()

        InitControls()
    End Sub
    Sub New(ByVal EDP As EditDetailParametre)
        ' This call is required by the Windows Form Designer.
        MyBase.New(EDP)

        ' Add any initialization after the InitializeComponent() call.
        If (Systemove.IsDesignMode) Then Exit Sub
        InitializeComponent()

        InitControls()
    End Sub

    Private Sub InitControls()
        ' When the parent panel's focused row is also a tVykonovaNorma and the edited norm has a
        ' product, that product gets the focused norm's KartaPreVypocetVN; the null-conditional
        ' chain yields Nothing if the focused norm has no Vyrobok, and that Nothing is assigned.
        If (TypeOf (Me.ParentPanel.FocusedObject) Is tVykonovaNorma) Then
            If (CType(EditObject, tVykonovaNorma).Vyrobok IsNot Nothing) Then
                CType(EditObject, tVykonovaNorma).Vyrobok.KartaPreVypocetVN = (CType(ParentPanel.FocusedObject, tVykonovaNorma))?.Vyrobok?.KartaPreVypocetVN
            End If
        End If


        BindXpoTextEdit(BCalcEditPoradoveCislo, NameOf(tVykonovaNorma.iPoradieRiadku))

        ' Operations for the lookup are queried through EditUnitOfWork, the same unit of work as
        ' the edited record.
        Dim OperacieQH As New QueryHelper(Of tVyrobnaOperacia)(EditUnitOfWork, Nothing, "New(Oid)")
        BindSearchLookUpEditLinq(BLookUpEditXnoOperacia, GetType(tVyrobnaOperacia), tVyrobnaOperacia.C_KodNazov, OperacieQH, "Operacia!", {tVyrobnaOperacia.C_Kod, tVyrobnaOperacia.C_Nazov, "$" + tVyrobnaOperacia.C_KodNazov})
        BindXpoLookupView(BLookUpEditXnoTrieda, tVykonovaNorma.C_IdSadzba, GetView(Of tPracaTrieda)(Nothing, Nothing), "Trieda!", {tPracaTrieda.C_IDTriedy, tPracaTrieda.C_Sadzba, "$" + tVykonovaNorma.C_IdSadzba}, 0)

        BindXpoLookupView(BLookUpEditUroven, tVykonovaNorma.C_NazovKod, GetView(Of tNormaUroven)(Nothing, Nothing), "Uroven!", {tNormaUroven.C_Kod, tNormaUroven.C_Nazov, "$" + tVykonovaNorma.C_NazovKod}, 0)
        BindXpoLookupView(BLookUpEditObsluha, tVykonovaNorma.C_NazovKoeficient, GetView(Of tKoeficientObsluhy)(Nothing, Nothing), "KoeficientObsluhy!", {tKoeficientObsluhy.C_Nazov, tKoeficientObsluhy.C_Koeficient, "$" + tVykonovaNorma.C_NazovKoeficient}, 0)

        BindXpoTextEdit(BCalcEditKusyZaHod, tVykonovaNorma.C_KusyZaHod)
        BindXpoTextEdit(BCalcEditPripravnyCas, tVykonovaNorma.C_PripravnyCas)
        BindXpoTextEdit(BCalcEditJednotkovyCas, tVykonovaNorma.C_JednotkovyCas)
        BindXpoTextEdit(BCalcEditNormoMin, tVykonovaNorma.C_NormoMinuty)
        BindXpoTextEdit(BCalcEditPocetRezov, tVykonovaNorma.C_PocetRezov)
        BindXpoTextEdit(BTextEditNormoSadzba, tVykonovaNorma.C_NormoSadzba)
        BindXpoTextEdit(BTextEditNazov, tVykonovaNorma.C_Nazov)
        BindXpoTextEdit(BCalcEditNormoMinDavka, tVykonovaNorma.C_NormoMinutyDavka)
        BindXpoTextEdit(BCalcEditNormoSadzbaDavka, tVykonovaNorma.C_NormoSadzbaDavka)
        BindXpoTextEdit(BCalcEditNormoMinOptDavka, tVykonovaNorma.C_NormoMinutyDavkaOptimalna)
        BindXpoTextEdit(BCalcEditNormoSadzbaOptDavka, tVykonovaNorma.C_NormoSadzbaDavkaOptimalna)
        BindXpoTextEdit(BTextEditSadzba, tVykonovaNorma.C_Sadzba)
        BindXpoCheckEdit(BCheckEditFinal, tVykonovaNorma.C_Finalna)
        BindXpoTextEdit(BMemoEditPopis, tVykonovaNorma.C_Popis)

        ' The "n3" numeric mask gives three decimals, e.g. 1.5 shows as 1.500, and
        ' UseMaskAsDisplayFormat applies the same format when the editor is not focused.
        NastavFormat(BCalcEditPripravnyCas)
        NastavFormat(BCalcEditJednotkovyCas)
        NastavFormat(BCalcEditKusyZaHod)
        NastavFormat(BCalcEditNormoMin)
        NastavFormat(BCalcEditNormoMinDavka)
        NastavFormat(BCalcEditNormoSadzbaDavka)
        NastavFormat(BTextEditSadzba)


        ' Sets the starting visibility of the cuts field from the operation already on the record;
        ' with no operation the layout default stays until ZmenSadzby runs.
        If (CType(EditObject, tVykonovaNorma).Operacia IsNot Nothing) Then
            layPocetRezov.ContentVisible = CType(EditObject, tVykonovaNorma).Operacia.ZadavatRezy
        End If

        ' Batch norm minutes and batch rate are shown but cannot be typed into.
        BCalcEditNormoSadzbaDavka.ReadOnly = True
        BCalcEditNormoMinDavka.ReadOnly = True

        ' With extended production on, norm minutes and pieces per hour are locked; otherwise the
        ' class, level, service, cuts and batch items are hidden entirely, regardless of the
        ' ContentVisible value set above.
        If (CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyRozsirenaVyroba) Then
            BCalcEditNormoMin.ReadOnly = True
            BCalcEditKusyZaHod.ReadOnly = True
        Else
            layObsluha.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layPocetRezov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layTAC.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layTBC.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layTrieda.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layUroven.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layNormoMinDavka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layNormoSadzbaDavka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            SimpleLabelItemTAC.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            SimpleLabelItemTBC.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If


        ' Under the Rallevik flag the name field is captioned "Popis".
        If (AplikaciaData.SpolocneAppData.Rallevik) Then
            BLayoutControlItemNazov.Text = "Popis"
        End If
    End Sub
    Private Sub NastavFormat(CalcEdit As bCalcEdit)

        CalcEdit.Properties.Mask.EditMask = "n3"
        CalcEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    End Sub
    ''' <summary>
    ''' For a record still in new mode, Vyrobok is set from ParentObject (Nothing if the parent is
    ''' not a tKatalog) and a new Guid replaces the Oid.
    ''' </summary>
    Private Sub EditVykonovaNorma_AfterSave() Handles Me.AfterSave
        If EditMod = EditMod.Novy Then
            CType(EditObject, tVykonovaNorma).Vyrobok = TryCast(ParentObject, tKatalog)
            CType(EditObject, tVykonovaNorma).Oid = Guid.NewGuid()
        End If
    End Sub

    ''' <summary>
    ''' Same assignment as after save; each activation while the mode is Novy generates another Oid.
    ''' </summary>
    Private Sub EditVykonovaNorma_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        If EditMod = EditMod.Novy Then
            CType(EditObject, tVykonovaNorma).Vyrobok = TryCast(ParentObject, tKatalog)
            CType(EditObject, tVykonovaNorma).Oid = Guid.NewGuid()
        End If
    End Sub

    ''' <summary>
    ''' Layout upgrades are handed to LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub


    ''' <summary>
    ''' BeginInvoke posts ZmenSadzby to the form's message queue, so it runs after this change event
    ''' has returned.
    ''' </summary>
    Private Sub BLookUpEditXnoOperacia_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoOperacia.EditValueChanged
        BeginInvoke(New InvokeDelegate(AddressOf ZmenSadzby))
    End Sub

    ''' <summary>
    ''' Norm-minute changes also queue ZmenSadzby, which reads only the operation editor.
    ''' </summary>
    Private Sub BCalcEditNormoMin_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditNormoMin.EditValueChanged
        BeginInvoke(New InvokeDelegate(AddressOf ZmenSadzby))
    End Sub
    Private Sub ZmenSadzby()

        ' The value must be present and a Guid before EditValueObject is cast to tVyrobnaOperacia;
        ' an empty or non-Guid value leaves the cuts field unchanged.
        If DataSpolFun.MaHodnotu(BLookUpEditXnoOperacia.EditValue) AndAlso TypeOf BLookUpEditXnoOperacia.EditValue Is Guid Then
            Dim tOper As tVyrobnaOperacia = CType(BLookUpEditXnoOperacia.EditValueObject, tVyrobnaOperacia)

            layPocetRezov.ContentVisible = tOper.ZadavatRezy
        End If

    End Sub
End Class
End Namespace
