' Edits one record through editors bound to its fields, and can fill the DKP, SN and Typ fields
' from the object returned by Fiscal(). The parameterized constructor calls InitProperties, which
' binds the editors and sets ADE for the button handlers. The read button calls Start, showing a
' wait indicator around it when Fiscal() asks for one. It warns with any failure text, then queues
' NacitajFiskal to copy the values into the editors.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class EditFiskalnaPokladna

    Public Delegate Sub InvokeDelegate()

    ''' <summary>
    ''' Only the parameterized constructor sets this, through InitProperties.
    ''' </summary>
    Private ADE As AplikaciaDataEcosun

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Sub New(EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditDKP, "DKP")
        BindXpoTextEdit(BTextEditNazov, "Popis")
        BindXpoTextEdit(BTextEditSN, "SN")
        ' The lookup's choices come from a collection of tPocitac built on the form's
        ' EditUnitOfWork.
        BindXpoLookup(BLookUpEditPocitac, "NazovID", New XPCollectionSun(EditUnitOfWork, GetType(tPocitac)), "Pocitac!", "Nazov", "PocitacID", "TentoPocitac")
        BindXpoTextEdit(BTextEditTyp, "Typ")
        BindXpoTextEdit(BTextEditTerminalCislo, "TerminalCislo")
        BindXpoTextEdit(BButtonEditVfpCestaImport, "VfpCestaImport")
        BindXpoCheckEdit(BCheckEditAktivna, "Aktivna")

        'paning
        InitPanels()

        ADE = CType(AplikaciaData, AplikaciaDataEcosun)

        ' In service mode DKP, SN and Typ become editable by hand; otherwise they keep their
        ' designer ReadOnly state.
        If Fw.Base.Systemove.ServisnyMod Then
            BTextEditDKP.Properties.ReadOnly = False
            BTextEditSN.Properties.ReadOnly = False
            BTextEditTyp.Properties.ReadOnly = False
        End If

    End Sub

    Private Sub NacitajFiskal()
        BTextEditDKP.EditValue = ADE.SpolocneAppDataEcoSun.Fiscal().DKP
        BTextEditSN.EditValue = ADE.SpolocneAppDataEcoSun.Fiscal().SN
        BTextEditTyp.EditValue = ADE.SpolocneAppDataEcoSun.Fiscal().TypFiscal
        ' Values were set on the editors directly, so EndCurrentEdit pushes them into the bound
        ' object before validation runs.
        BindingContext(EditCollection).EndCurrentEdit()
        ValidateChildren()
    End Sub

    Private Sub BSimpleButtonNacitajFiscal_Click(sender As Object, e As EventArgs) Handles BSimpleButtonNacitajFiscal.Click
        Dim infoText As String = String.Empty
        Dim uspech As Boolean

        If ADE.SpolocneAppDataEcoSun.Fiscal().DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
            AplikaciaWin.WaitKolieskoAKratkyTextStart(Data.FiscalEcoSun.ZobrazovaneWaitATextNadpisStart, Data.FiscalEcoSun.ZobrazovaneWaitATextTextStart, FindForm)
        End If
        uspech = ADE.SpolocneAppDataEcoSun.Fiscal().Start(ADE, True, infoText)
        ' The flag is asked for again, so the wait indicator is ended only when it was started,
        ' provided both calls return the same value.
        If ADE.SpolocneAppDataEcoSun.Fiscal().DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
            AplikaciaWin.WaitKolieskoAKratkyTextEnd()
        End If

        If Not uspech Then

            Info.Vystraha(infoText)
        End If

        ' Deferred until this handler returns; it runs even after a failed Start, copying whatever
        ' Fiscal() holds then.
        BeginInvoke(New InvokeDelegate(AddressOf NacitajFiskal))


    End Sub

    Private Sub BButtonEditVfpCestaImport_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditVfpCestaImport.ButtonClick

        Dim folder As New FolderBrowserDialog

        Dim defaultDir As String = ""

        ' Sets the root folder where the browsing starts from
        folder.RootFolder = Environment.SpecialFolder.Desktop

        ' Here we set the path of the folder in which the browsing will be started from
        folder.SelectedPath = "C:\ObneDorW\Data\FIRMA001\ShopW\"

        folder.Description = "Priečinok WinSHOP"

        ' On cancel the field keeps its current value.
        If folder.ShowDialog = DialogResult.OK Then
            BButtonEditVfpCestaImport.EditValue = folder.SelectedPath
            BButtonEditVfpCestaImport.Focus()
        End If

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
