' Windows form that imports issued orders from files in a chosen folder, handing the real work to
' PrepojenieMRP. The constructor fills the document-type lookup and sets a default folder. Load
' then replaces that folder and preselects a type from the MRP settings, so InitValues must run
' before Load. The import button checks that a type is chosen, routes progress to the application
' window, runs the import, then reports either the error or the file counts. Option Compare Text
' makes the string comparisons here ignore case.
Option Compare Text

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.NmvsApiClient
Imports ObneDor.Fw.Data


Namespace EcoSun.Win.Fenrevel
Public Class ImportIneMrpObjednavka

    Dim opakovane As String
    Private lObjektImportu As XPObjectObneDor
    Private ParZatazenkaP As String
    Private ZatazenkyCisla As Long
    Dim llDruhUctDokladu As tDruhUctDokladu
    Dim ppTextNavrat As String = ""
    Dim xpcTypyPohybov As XPCollectionSun

    ''' <summary>
    ''' CType throws if the application data is not an AplikaciaDataEcosun, so this form relies on
    ''' running inside that application.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, odkial As String, Optional objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        opakovane = odkial
        ZatazenkyCisla = 0
        lObjektImportu = objektImportu
        If AplikaciaWin.MainForm IsNot Nothing Then
            Me.Icon = AplikaciaWin.MainForm.Icon
        End If

        ' Must run before Load, which searches xpcTypyPohybov for the preselected type.
        InitValues()
        Dim UOW As New UnitOfWorkEcoSun(AplikaciaData)
        ' This is only a fallback folder; Load replaces it when the MRP import path setting is not
        ' empty.
        BButtonEditAdresar.Text = UOW.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaCesta & "\out"

    End Sub

    Private Sub InitValues()
        Dim UOW As New UnitOfWorkEcoSun(AplikaciaData)
        ' Only document types whose movement type has code 450 are offered; the collection stays
        ' loaded for the lookup and for the search in Load.
        xpcTypyPohybov = New XPCollectionSun(UOW, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 450"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", xpcTypyPohybov, "Oid", {"Kod", "Nazov"})
    End Sub

    Private Sub ImportIneMrpObjednavka_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim kodTypuZProgramu As String
        Dim priecinok As String = ADE.Nastavenia.GlobalOasis.Mrp_cestaPreImport
        If priecinok.IsNotEmpty Then
            BButtonEditAdresar.Text = priecinok
        End If

        kodTypuZProgramu = ADE.Nastavenia.GlobalOasis.Mrp_kodTypuObjVystavenejPreImport
        If kodTypuZProgramu.IsNotEmpty Then
            ' Under Option Compare Text, "ab" matches "AB". If no type matches, the lookup stays
            ' empty and Validator blocks the import until the user picks one.
            Dim zTypu = xpcTypyPohybov.Cast(Of tDokladTyp).FirstOrDefault(Function(f) f.Kod = kodTypuZProgramu)
            If zTypu IsNot Nothing Then
                BLookUpEditTypDokladu.EditValue = zTypu
            End If
        End If
    End Sub
    Private Function Validator() As Boolean

        If BLookUpEditTypDokladu.EditValue Is Nothing Then
            Info.Zakaz("Nie je zvolený typ dokladu")
            Return False
        End If

        Return True
    End Function


    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim komponentaDialogu As FolderBrowserDialog
        komponentaDialogu = New FolderBrowserDialog
        With komponentaDialogu
            .RootFolder = Environment.SpecialFolder.MyComputer
            .ShowNewFolderButton = True
            .Description = "Adresár pre import"
            ' The dialog opens at the folder already in the editor; Cancel leaves the text
            ' unchanged.
            .SelectedPath = BButtonEditAdresar.Text
        End With
        If komponentaDialogu.ShowDialog() = Global.System.Windows.Forms.DialogResult.OK Then
            BButtonEditAdresar.Text = komponentaDialogu.SelectedPath
        End If
        Return
    End Sub


    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click

        If Not Validator() Then Exit Sub

        Dim prepojenie As New PrepojenieMRP(ADE)
        ' Progress shown during the import is drawn by the application window through these
        ' callbacks.
        prepojenie.FuncZobrazProgressbarZDatInit = Sub(text, cnt) AplikaciaWin.ProgressBarInit(text, cnt)
        prepojenie.FuncZobrazProgressbarZDatUpdate = Sub(text, cnt) AplikaciaWin.ProgressBarUpdate(text, cnt)
        prepojenie.FuncZobrazProgressbarZDatClose = Sub() AplikaciaWin.ProgressBarClose()
        Dim vysledok = prepojenie.ImportujObjednavkyVystavene(True, BButtonEditAdresar.Text, CType(BLookUpEditTypDokladu.EditValue, tDokladTyp))

        ' The callbacks are cleared after the import returns, whether it succeeded or failed.
        prepojenie.FuncZobrazProgressbarZDatInit = Nothing
        prepojenie.FuncZobrazProgressbarZDatUpdate = Nothing
        prepojenie.FuncZobrazProgressbarZDatClose = Nothing

        ' On an error the form stays open, so the user can change the folder or type and try
        ' again.
        If vysledok.ChybaSprava.IsNotEmpty Then
            Info.Zakaz(vysledok.ChybaSprava)
            Exit Sub
        End If

        Dim pocetVsetkychKimportovaniu = vysledok.PocetSuborovNaNaimportovanie
        Dim pocetNaimportovanych = vysledok.PocetSuborovUspesneNaimportovanych

        ' The message shows partial results, e.g. "3 z 5"; the form closes even when some files
        ' failed.
        Info.Oznam($"Úspešne naimportovaných {pocetNaimportovanych} z {pocetVsetkychKimportovaniu} súborov")
        Close()

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()

    End Sub
End Class
End Namespace
