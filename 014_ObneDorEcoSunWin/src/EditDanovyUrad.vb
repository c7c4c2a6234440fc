' Edit form for a tDanovyUrad object, where controls are bound to its properties and two buttons
' pick folders for storing reports. The parameterised constructor runs InitProperties, which binds
' text edits to simple properties and lookups to reference properties; the address and account
' lookups list entries from the object's own Adresy and BankoveUcty collections. When the form is
' shown, missing accounts are generated if OUD is filled. Option Compare Text makes the string
' comparisons here, such as the layout version check, case-insensitive.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports System.ComponentModel

Public Class EditDanovyUrad

    ''' <summary>
    ''' Typed view of EditObject; the NameOf(EditObjectDU.X) calls below rely on it so property
    ''' names are checked at compile time.
    ''' </summary>
    Public ReadOnly Property EditObjectDU() As tDanovyUrad
        Get
            Return Me.EditObject
        End Get
    End Property
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub


    Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        ' Binding is skipped in the designer, so the session query and bindings run only against a
        ' real edited object.
        If Not Systemove.IsDesignMode Then
            Me.InitProperties()
        End If
    End Sub

#Region "InitProperties"
    Private Sub InitProperties()
        Me.BindXpoTextEdit(Me.BTextEditOUD, NameOf(EditObjectDU.OUD))

        ' Persons are queried in the edited object's own session and filtered to those whose
        ' Organizacia is the Oid of the global VlastnaOrganizacia setting.
        Dim lZodpovedneOsoby As New XPCollectionSun(Me.EditObject.Session, GetType(tOsoba),
         DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia=?", DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
        ' Shows CeleMenoBezFunkcie with Meno and Priezvisko columns; the "!" suffix on the member,
        ' as used with XPO binding, binds the referenced object itself rather than its key.
        Me.BindXpoGridLookup(Me.BGridLookUpEditXnoZodpovednaOsoba, tOsoba.Fields.CeleMenoBezFunkcie.PropertyName,
                                     lZodpovedneOsoby, NameOf(EditObjectDU.ZodpovednaOsoba) & "!", New String() {tOsoba.Fields.Meno.PropertyName, tOsoba.Fields.Priezvisko.PropertyName}, 0)
        Me.BindXpoTextEdit(Me.BTextEditNazov, NameOf(EditObjectDU.Nazov))

        ' Address choices come only from the object's own Adresy collection, shown as CelaAdresa
        ' with street, postal code, city and country columns.
        Me.BindXpoLookup(Me.BLookUpEditXnoPostovaAdresa, NameOf(tAdresa.CelaAdresa), EditObjectDU.Adresy, NameOf(EditObjectDU.PostovaAdresa) & "!", New String() {NameOf(tAdresa.Ulica), NameOf(tAdresa.PSC), NameOf(tAdresa.Mesto), NameOf(tAdresa.Stat)})
        Me.InitLookUpCol(Me.BLookUpEditXnoPostovaAdresa, NameOf(EditObjectDU.Adresy))

        ' All four account lookups (UcetZavislaCinnost, UcetDPH, UcetDPPO, UcetDzMV) list the same
        ' BankoveUcty collection by IBANformat; String.Format("{0}!") builds the same member
        ' string as concatenating "!".
        Me.BindXpoLookup(Me.BLookUpEditXnoUcetZavCinnost, NameOf(tUcet.IBANformat), EditObjectDU.BankoveUcty, String.Format("{0}!", NameOf(EditObjectDU.UcetZavislaCinnost)), New String() {NameOf(tUcet.IBANformat)})
        Me.InitLookUpCol(Me.BLookUpEditXnoUcetZavCinnost, NameOf(EditObjectDU.BankoveUcty))
        Me.BindXpoTextEdit(Me.BTextEditVariabilny, NameOf(EditObjectDU.VariabilnyZavisla))
        Me.BindXpoTextEdit(Me.BTextEditKSZavislaCinnost, NameOf(EditObjectDU.KonstantnyZavisla))
        Me.BindXpoTextEdit(Me.BTextEditSpecificky, NameOf(EditObjectDU.SpecifickyZavisla))

        Me.BindXpoLookup(Me.BLookUpEditXnoUcetDPH, NameOf(tUcet.IBANformat), EditObjectDU.BankoveUcty, String.Format("{0}!", NameOf(EditObjectDU.UcetDPH)), New String() {NameOf(tUcet.IBANformat)})
        Me.InitLookUpCol(Me.BLookUpEditXnoUcetDPH, NameOf(EditObjectDU.BankoveUcty))
        Me.BindXpoTextEdit(Me.BTextEditKSDPH, NameOf(EditObjectDU.KonstantnyDPH))

        Me.BindXpoLookup(Me.BLookUpEditXnoDPPO, NameOf(tUcet.IBANformat), EditObjectDU.BankoveUcty, String.Format("{0}!", NameOf(EditObjectDU.UcetDPPO)), New String() {NameOf(tUcet.IBANformat)})
        Me.InitLookUpCol(Me.BLookUpEditXnoDPPO, NameOf(EditObjectDU.BankoveUcty))
        Me.BindXpoTextEdit(Me.BTextEditKSDPPOPredd, NameOf(EditObjectDU.KonstantnyDPPOPreddavky))
        Me.BindXpoTextEdit(Me.BTextEditKSDPPOVyuct, NameOf(EditObjectDU.KonstantnyDPPOVyuctovanie))

        Me.BindXpoLookup(Me.BLookUpEditXnoDzMV, NameOf(tUcet.IBANformat), EditObjectDU.BankoveUcty, String.Format("{0}!", NameOf(EditObjectDU.UcetDzMV)), New String() {NameOf(tUcet.IBANformat)})
        Me.InitLookUpCol(Me.BLookUpEditXnoDzMV, NameOf(EditObjectDU.BankoveUcty))
        Me.BindXpoTextEdit(Me.BTextEditKSDMVPredd, NameOf(EditObjectDU.KonstantnyDzMVPreddavky))
        Me.BindXpoTextEdit(Me.BTextEditKSDMVVyuct, NameOf(EditObjectDU.KonstantnyDzMVVyuctovanie))

        Me.BindXpoTextEdit(Me.ButtonEditCestNaMesPrehl, NameOf(EditObjectDU.CestaNaUlozenieMesPrehl))
        Me.BindXpoTextEdit(Me.ButtonEditCestaNaUlozenieDanPrehladov, NameOf(EditObjectDU.CestaNaUlozenieDanPrehl))

    End Sub


    ''' <summary>
    ''' Ties a lookup to the edited object and the name of the collection property it was bound to;
    ''' each call passes the same collection used in the preceding BindXpoLookup.
    ''' </summary>
    Private Sub InitLookUpCol(ByRef bLookUp As bLookUpEditXno, lPoleTabulky As String)
        bLookUp.ParentObject = Me.EditObject
        bLookUp.DetailMember = lPoleTabulky
    End Sub

    Private Sub SetSubForm()
        Dim lDanovyUrad As tDanovyUrad = Me.EditObject

    End Sub

    Private Sub ButtonEditCestaNaMesPrehl_ButtonClick(sender As Object, e As EventArgs) Handles ButtonEditCestNaMesPrehl.ButtonClick

        ' The dialog opens at the user directory; if that directory is missing it is created
        ' first, and a failure only shows a message before the dialog still opens.
        Dim lFolderBrowser As New FolderBrowserDialog()
        lFolderBrowser.RootFolder = Environment.SpecialFolder.Desktop
        lFolderBrowser.SelectedPath = AplikaciaData.Cesty.UserDir("")
        lFolderBrowser.Description = "Priečinok na ukladanie mesačných prehľadov"
        If Not My.Computer.FileSystem.DirectoryExists(lFolderBrowser.SelectedPath) Then
            Try
                My.Computer.FileSystem.CreateDirectory(lFolderBrowser.SelectedPath)

            Catch ex As Exception
                Info.Zakaz({"Nie je možné vytvoriť priečinok: """ & lFolderBrowser.SelectedPath & """!"})
            End Try
        End If
        'Inak nasleduje zobrazenie dialogu na vyber adresaru
        If lFolderBrowser.ShowDialog = DialogResult.OK Then
            ' The chosen path goes to the object and is also written to the editor so the
            ' displayed value matches at once.
            DirectCast(Me.EditObject, tDanovyUrad).CestaNaUlozenieMesPrehl = lFolderBrowser.SelectedPath
            Me.ButtonEditCestNaMesPrehl.EditValue = DirectCast(Me.EditObject, tDanovyUrad).CestaNaUlozenieMesPrehl
        End If

    End Sub

#End Region
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim lWin As bLayoutControl = DirectCast(sender, bLayoutControl)
        Dim lVer As String = lWin.LayoutVersion
        ' A layout saved under a different LayoutVersion is discarded in favour of the default
        ' layout.
        If e.PreviousVersion <> lVer Then
            BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub

    Private Sub BTextEditOUD_Validated(sender As Object, e As EventArgs) Handles BTextEditOUD.Validated
        ' Ends the current edit on the binding manager for EditCollection, so the typed OUD is
        ' pushed to the object as soon as the editor validates.
        Me.BindingContext(Me.EditCollection).EndCurrentEdit()
    End Sub

    Private Sub EditDanovyUrad_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' Example: OUD filled and two accounts present gives VygenerujUcty; four or more accounts,
        ' or an empty OUD, leaves the collection unchanged.
        If Not Me.EditObjectDU.OUD.IsEmpty Then
            If Me.EditObjectDU.BankoveUcty.Count < 4 Then
                Me.EditObjectDU.VygenerujUcty()
            End If
        End If

    End Sub


    Private Sub ButtonEditCestaNaDanPrehl_ButtonClick(sender As Object, e As EventArgs) Handles ButtonEditCestaNaUlozenieDanPrehladov.ButtonClick

        Dim lFolderBrowser As New FolderBrowserDialog()
        lFolderBrowser.RootFolder = Environment.SpecialFolder.Desktop
        lFolderBrowser.SelectedPath = AplikaciaData.Cesty.UserDir("")
        lFolderBrowser.Description = "Priečinok na ukladanie daňových prehľadov"
        ' Unlike the other folder button, an empty user directory ends the handler without showing
        ' the dialog.
        If lFolderBrowser.SelectedPath = String.Empty Then
            Exit Sub
        End If

        If Not My.Computer.FileSystem.DirectoryExists(lFolderBrowser.SelectedPath) Then
            Try
                My.Computer.FileSystem.CreateDirectory(lFolderBrowser.SelectedPath)

            Catch ex As Exception
                Info.Zakaz({"Nie je možné vytvoriť priečinok: """ & lFolderBrowser.SelectedPath & """!"})
            End Try
        End If
        'Inak nasleduje zobrazenie dialogu na vyber adresaru
        If lFolderBrowser.ShowDialog = DialogResult.OK Then
            ' Same flow as the monthly report button, but stores the path in
            ' CestaNaUlozenieDanPrehl.
            DirectCast(Me.EditObject, tDanovyUrad).CestaNaUlozenieDanPrehl = lFolderBrowser.SelectedPath
            Me.ButtonEditCestaNaUlozenieDanPrehladov.EditValue = DirectCast(Me.EditObject, tDanovyUrad).CestaNaUlozenieDanPrehl
        End If

    End Sub

End Class
