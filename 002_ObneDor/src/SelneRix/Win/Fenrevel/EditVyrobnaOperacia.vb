' Edits one tVyrobnaOperacia record by binding form controls to its properties through the base
' form's XPO binding helpers. Both constructors initialize the components and then call
' InitControls, which binds the common fields and then branches on the Rallevik and Velvorix
' installation flags. Under Rallevik, the scanning items are shown and bound, and the normo-euro
' editor is enabled only while the class lookup is empty. Under Velvorix, the normo-euro value is
' recomputed as minutes times coefficient whenever either input changes. With neither flag set,
' the normo editors are hidden.
Option Compare Text

Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.BaseLayoutItem
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace SelneRix.Win.Fenrevel
Public Class EditVyrobnaOperacia

    Public Sub New()
        ' In design mode the constructor returns before any component initialization or data
        ' binding, so the designer never touches EditObject or the unit of work.
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Return

        Me.InitializeComponent()

        Me.InitControls()

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        ' The base constructor receives EDP before the design-mode check, and the rest of the
        ' setup matches the parameterless constructor.
        MyBase.New(EDP)
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Return

        Me.InitializeComponent()

        Me.InitControls()

    End Sub

    Private ReadOnly Property EditObjectOperacia As ObneDor.EcoSun.Data.tVyrobnaOperacia
        Get
            ' CType throws if EditObject holds a different type, so this form assumes it always
            ' edits a tVyrobnaOperacia.
            Return CType(EditObject, ObneDor.EcoSun.Data.tVyrobnaOperacia)
        End Get
    End Property
    Private Sub InitControls()
        Me.BindXpoTextEdit(BTextEditKod, "Kod")
        Me.BindXpoTextEdit(BTextEditNazov, "Nazov")
        Me.BindXpoCheckEdit(BCheckEditZadavatRezy, "ZadavatRezy")
        Me.BindXpoLookupView(BLookUpEditXnoTrieda, "IdSadzba", Me.GetView(Of tPracaTrieda)(Nothing, Nothing), "Trieda!", New String() {"IDTriedy", "Sadzba", "$IdSadzba"}, 0)
        Me.BindXpoTextEdit(BMemoEditPopis, "Popis")

        Dim jeRallevik As Boolean = AplikaciaData.SpolocneAppData.Rallevik
        Dim pole As LayoutControlItem() = {Me.layNahravatSerioveCislo, Me.layPocetBoxov, Me.layNahravatCisloPanelu, Me.layPocetPanelov, Me.layPoznamkaPriSkenovani, Me.layPodmienkaOperaciePred, Me.SimpleLabelItemRallevikInfo1, Me.SimpleLabelItemRallevikInfo3}
        ' These scanning items are shown only in the Rallevik installation.
        pole.SetVisibility(jeRallevik, jeRallevik)
        If jeRallevik Then
            Me.BindXpoTextEdit(Me.BCalcEditNormoMinuty, "VfpNm")
            Me.BindXpoTextEdit(Me.BCalcEditNormoEura, "VfpNk")

            ' The initial state mirrors the EditValueChanged handler below: the euro editor is
            ' locked whenever the class lookup holds a value.
            Me.BCalcEditNormoEura.Enabled = Not DataSpolFun.MaHodnotu(BLookUpEditXnoTrieda.EditValue)

            Me.BindXpoCheckEdit(Me.BCheckEditNahravatSerioveCislo, "NahravatSerioveCislo")

            Me.BindXpoTextEdit(Me.BCalcEditPocetBoxov, "PytatCisloBoxuMaxXKrat")


            Me.BindXpoCheckEdit(Me.BCheckEditNahravatCisloPanelu, "NahravatCisloPanelu")
            Me.BindXpoTextEdit(Me.BCalcEditPocetPanelov, "PytatCisloPaneluMaxXKrat")

            ' The collection is created without loading (False) and then filled from a query
            ' ordered by Kod, so the prerequisite checklist lists operations sorted by code.
            Dim xpcOpeprac As New DevExpress.Xpo.XPCollection(Me.EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tVyrobnaOperacia), False)
            xpcOpeprac.AddRange((From x In New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tVyrobnaOperacia)(Me.EditUnitOfWork) Order By x.Kod).ToList())

            Me.BindCheckedComboBox(Me.BCheckedComboBoxEditPodmienkaOperaciePred, xpcOpeprac, "KodNazov", "Oid", "PodmienkaOperaciePred")

            Me.BindXpoCheckEdit(Me.BCheckEditPoznamkaPriSkenovani, "SkenovaniePoznamka")
            ' A stored Nothing is replaced with False on both the editor and the object, so the
            ' check box and the record start from a definite value.
            If CObj(Me.EditObjectOperacia.GetMemberValue("SkenovaniePoznamka")) Is Nothing Then
                Me.BCheckEditPoznamkaPriSkenovani.EditValue = False
                Me.EditObjectOperacia.SetMemberValue("SkenovaniePoznamka", False)
            End If
        Else
            If AplikaciaData.SpolocneAppData.Velvorix Then
                Me.BindXpoTextEdit(Me.BCalcEditNormoMinuty, "VfpNm")
                Me.BindXpoTextEdit(Me.BCalcEditNormoEura, "NormoEura")
                Me.BindXpoTextEdit(Me.BCalcEditKoeficient, "Koeficient")
                Me.BCalcEditNormoEura.Enabled = True
            Else
                ' Without either flag, the normo fields stay unbound as well as hidden.
                Me.BLayoutControlItemNormoMinuty.Visibility = LayoutVisibility.Never
                Me.BLayoutControlItemNormoEura.Visibility = LayoutVisibility.Never
            End If
        End If

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade

        ' When the saved layout's version differs from the control's current LayoutVersion, the
        ' saved arrangement is discarded in favour of the default.
        Dim newName As String = DirectCast(sender, ObneDor.Fw.Win.bLayoutControl).LayoutVersion
        If e.PreviousVersion <> newName Then
            Me.BLayoutControl1.RestoreDefaultLayout()
        End If

    End Sub

    Private Sub BLookUpEditXnoTrieda_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoTrieda.EditValueChanged

        ' Only Rallevik ties the euro editor to the lookup; under Velvorix it stays enabled.
        If AplikaciaData.SpolocneAppData.Rallevik Then
            Me.BCalcEditNormoEura.Enabled = Not DataSpolFun.MaHodnotu(BLookUpEditXnoTrieda.EditValue)
        End If

    End Sub

    Private Sub BCalcEditNormoMinuty_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditNormoMinuty.EditValueChanged

        If AplikaciaData.SpolocneAppData.Velvorix Then

            ' A DBNull coefficient counts as 0, which makes euros 0; for example, minutes 30 with
            ' coefficient 1.5 gives 45.
            Dim Koeficient As Decimal = 0
            If IsDBNull(BCalcEditKoeficient.EditValue) = False Then
                Koeficient = BCalcEditKoeficient.EditValue
            End If
            BCalcEditNormoEura.EditValue = CDec(BCalcEditNormoMinuty.EditValue) * Koeficient

        End If

    End Sub

    Private Sub BCalcEditKoeficient_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditKoeficient.EditValueChanged

        ' Repeats the minutes handler so that a change to either input recomputes the normo-euro
        ' value.
        If AplikaciaData.SpolocneAppData.Velvorix Then

            Dim Koeficient As Decimal = 0
            If IsDBNull(BCalcEditKoeficient.EditValue) = False Then
                Koeficient = BCalcEditKoeficient.EditValue
            End If
            BCalcEditNormoEura.EditValue = CDec(BCalcEditNormoMinuty.EditValue) * Koeficient

        End If

    End Sub

End Class
End Namespace
