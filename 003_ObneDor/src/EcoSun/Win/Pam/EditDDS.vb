' Provides an edit form for a `Data.tDDS` object, built on the framework's edit-detail form. The
' parameter constructor lets the base form set the edit object, then binds text fields and two
' lookups to its properties. Each lookup is bound first and then tied to the object's address or
' bank-account collection. A folder button lets the user pick the directory stored in
' `UlozeniePriloh`.
Namespace EcoSun.Win.Pam
Public Class EditDDS
    Inherits Fw.Win._frmEditDetail
    ''' <summary>
    ''' Typed view of the base form's `EditObject`, which `InitProperties` reads for its
    ''' collections.
    ''' </summary>
    Public ReadOnly Property EditObjectDDS As Data.tDDS
        Get
            Return Me.EditObject
        End Get
    End Property
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer. 
        InitializeComponent()
        ' In design mode the controls are left unbound.
        If Fw.Base.Systemove.IsDesignMode = False Then
            InitProperties()
        End If
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditCisloPlatitela, "DdsCisloPlatitela")
        BindXpoTextEdit(BTextEditIdentifikacnaSkratka, "DdsIdentifikacnaSkratka")
        BindXpoTextEdit(BTextEditNazov, "Nazov")

        ' The lookup lists the object's `Adresy` with the given columns. The following
        ' `InitLookUpCol` call then attaches it to the parent object and member.
        BindXpoLookup(Me.BLookUpEditXnoPostovaAdresa, "CelaAdresa", EditObjectDDS.Adresy, "PostovaAdresa!", {"Ulica", "PSC", "Mesto", "Stat"})
        Me.InitLookUpCol(BLookUpEditXnoPostovaAdresa, NameOf(EditObjectDDS.Adresy))
        BindXpoLookup(Me.BLookUpEditXnoUcet, NameOf(Data.tBankovyUcet.IBANformat), EditObjectDDS.BankoveUcty, "HlavnyUcet!", {$"{NameOf(Data.tBankovyUcet.IBANformat)}", $"{NameOf(Data.tBankovyUcet.BankUstav)}.{NameOf(Data.tBankovyUstav.Nazov)}", $"{NameOf(Data.tBankovyUcet.BankUstav)}.{NameOf(Data.tBankovyUstav.SWIFT)}"})
        Me.InitLookUpCol(BLookUpEditXnoUcet, NameOf(EditObjectDDS.BankoveUcty))

        BindXpoTextEdit(BTextEditVariabilnySymbol, NameOf(Data.tDDS.VariabilnySymbol))
        BindXpoTextEdit(BTextEditKonstantnySymbol, NameOf(Data.tDDS.KonstantnySymbol))
        BindXpoTextEdit(BTextEditSpecifickySymbol, NameOf(Data.tDDS.SpecifickySymbol))

        BindXpoTextEdit(BButtonEditUlozeniePriloh, NameOf(Data.tDDS.UlozeniePriloh))
    End Sub
    ''' <summary>
    ''' Links a lookup to the edit object and the named collection member, so it is called only
    ''' after the base constructor has set `EditObject`.
    ''' </summary>
    Private Sub InitLookUpCol(ByRef bLookUp As Fw.Win.bLookUpEditXno, ByVal lPoleTabulky As String)
        ' Po vytvoreni Detail.Objektu (metoda EditObject) mozem incializovat Lookup sloupce
        bLookUp.ParentObject = EditObject
        bLookUp.DetailMember = lPoleTabulky
    End Sub
    Private Sub BButtonEditVykazy_ButtonClick(sender As Object, e As EventArgs) Handles BButtonEditUlozeniePriloh.ButtonClick
        Dim Priecinok As New FolderBrowserDialog
        Priecinok.RootFolder = Environment.SpecialFolder.MyComputer
        ' The dialog starts in the user directory. If that folder is missing it is created first;
        ' a failure only shows a message, and the dialog still opens.
        Priecinok.SelectedPath = AplikaciaData.Cesty.UserDir("")
        Priecinok.Description = "Priečinok pre ukladanie výkazov"

        If My.Computer.FileSystem.DirectoryExists(Priecinok.SelectedPath) = False Then
            Try
                My.Computer.FileSystem.CreateDirectory(Priecinok.SelectedPath)
            Catch ex As Exception
                Fw.Win.Info.Zakaz("Nie je možné vytvoriť priečinok: """ & Priecinok.SelectedPath & """!")
            End Try
        End If
        ' The chosen path is saved to the object and shown in the button edit only on OK.
        If Priecinok.ShowDialog = DialogResult.OK Then
            EditObjectDDS.UlozeniePriloh = Priecinok.SelectedPath
            BButtonEditUlozeniePriloh.EditValue = EditObjectDDS.UlozeniePriloh
        End If

    End Sub
End Class
End Namespace
