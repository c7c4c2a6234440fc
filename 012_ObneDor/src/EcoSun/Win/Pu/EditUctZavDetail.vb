' Edit form for one tUctZavDetail record, whose main constructor binds the editors to the edited
' object, most of them through its Definicia and two, Ciastka and MinRok, directly. A button
' tagged "HK" on either amount editor opens an account overview through SpolFunPU.PrehladUctu, for
' the current application or for application data built for the previous year. When the form is
' shown, the second button of those editors is removed if the definition has no account or, for
' MinRok, if there is no previous year.
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pu
Public Class EditUctZavDetail
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Gives the base form's EditObject as a tUctZavDetail, and every binding path and button
    ''' handler below reads through it.
    ''' </summary>
    Public ReadOnly Property Detail() As Data.tUctZavDetail
        Get
            Return Me.EditObject
        End Get
    End Property

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' The controls exist only after InitializeComponent, so InitProperties must follow it, while
    ''' the parameterless constructor leaves the editors unbound.
    ''' </summary>
    Public Sub New(EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
 
    End Sub
    Private Sub InitProperties()

        Me.BindXpoTextEdit(Me.BButtonEditUcet, "Definicia.Ucet")
        Me.BindXpoTextEdit(Me.BCalcEditOdRiadku, "Definicia.OdCislaRiadku")
        ' Row numbers are rounded to whole units, while the two amounts below are kept to two
        ' decimal places.
        Me.BCalcEditOdRiadku.NastavZaokruhlenie(eZaokruhlenie.Jednotky)
        Me.BindXpoTextEdit(Me.BCalcEditDoRiadku, "Definicia.DoCislaRiadku")
        Me.BCalcEditDoRiadku.NastavZaokruhlenie(eZaokruhlenie.Jednotky)
        ' The lookup lists tHS entries by Cislo and Nazov and stores the chosen entry in
        ' Definicia.HS.
        Me.BindXpoLookupView(Me.BLookUpEditHS,
                "Cislo",
                Me.GetView(Of Data.tHS)(),
                BindProperty("Definicia.HS"),
                New String() {
                        Data.tHS.Fields.Cislo.PropertyName,
                        Data.tHS.Fields.Nazov.PropertyName},
                0)

        Me.BindImageComboBoxEditEnum(Me.BImageComboBoxUplatnit, GetType(Data.eUplatnitPodlaZnamienka), "Definicia.Uplatnit", False)
        Me.BindImageComboBoxEditEnum(Me.BImageComboBoxStlpec, GetType(Data.eUctZavStlpec), "Definicia.Stlpec", False)
        Me.BindImageComboBoxEditEnum(Me.BLookUpEditFunkcia, GetType(Data.eFunkcia), "Definicia.Funkcia", False)
        Me.BindXpoTextEdit(Me.BTextEditPopis, "Definicia.Popis")

        Me.BindXpoTextEdit(Me.BCalcEditCiastka, "Ciastka")
        Me.BCalcEditCiastka.NastavZaokruhlenie(ObneDor.Fw.Data.eZaokruhlenie.Na_2_Desatinne_miesta)
        Me.BindXpoTextEdit(Me.BCalcEditMinRok, "MinRok")
        Me.BCalcEditMinRok.NastavZaokruhlenie(ObneDor.Fw.Data.eZaokruhlenie.Na_2_Desatinne_miesta)

        Me.InitPanels()

    End Sub

    Private Sub EnableDisable()

    End Sub
 
    Private Sub BCalcEditCiastka_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BCalcEditCiastka.ButtonClick
        If e.Button.Tag = "HK" Then
            SpolFunPU.PrehladUctu(Me.Detail, Me.AplikaciaWin)

        End If

    End Sub
    Private Sub BCalcEditMinRok_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BCalcEditMinRok.ButtonClick
        ' AndAlso skips the previous-year query unless the HK button was pressed.
        If e.Button.Tag = "HK" AndAlso Not Data.DataSpolfunEcoSun.MinulyRok(Me.EditUnitOfWork) Is Nothing Then
            Dim appdataRok = Data.DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(Me.AplikaciaData, Data.DataSpolfunEcoSun.MinulyRok(Me.EditUnitOfWork).Nazov, Fw.Base.eAplikaciaTyp.Uctovnictvo)
            SpolFunPU.PrehladUctu(Me.Detail, appdataRok.odkazAplikaciaWin)
        End If
    End Sub

    Private Sub EditUctZavDetail_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Or evaluates both sides, so Definicia.Ucet is read even when there is no previous year.
        If Data.DataSpolfunEcoSun.MinulyRok(Me.EditUnitOfWork) Is Nothing Or Me.Detail.Definicia.Ucet.IsEmpty() Then
            BCalcEditMinRok.Properties.Buttons.RemoveAt(1)
        End If
        If Me.Detail.Definicia.Ucet.IsEmpty() Then
            BCalcEditCiastka.Properties.Buttons.RemoveAt(1)
        End If
    End Sub
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
