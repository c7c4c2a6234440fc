' Edit form for a tSOLLATRA record. It binds text editors to the record's fields and two lookups
' to its address and bank account collections, and it lets the user pick a folder for attachments.
' The parameterised constructor sets up these bindings only outside the designer, and only after
' InitializeComponent has created the controls.
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Pam
Public Class EditSOLLATRA
    'Basic
    Public ReadOnly Property EditObjectSOLLATRA() As tSOLLATRA
        Get
            ' CType throws if the edited object is not a tSOLLATRA.
            Return CType(EditObject, tSOLLATRA)
        End Get
    End Property

    Public Sub New()
        '--
        InitializeComponent()
        '--
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        '--
        InitializeComponent()
        If Not Systemove.IsDesignMode Then InitProperties()
        '--
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditCisloPlatitela, NameOf(tSOLLATRA.SollatraCisloPlatitela))
        BindXpoTextEdit(BTextEditNazov, NameOf(tSOLLATRA.Nazov))
        '--
        BindXpoLookup(BLookUpEditXnoPostovaAdresa, "CelaAdresa", EditObjectSOLLATRA.Adresy, "PostovaAdresa!",
            "Ulica", "PSC", "Mesto", "Stat")
        ' After binding, the lookup is pointed at the edited object and given the collection's
        ' member name as its detail member.
        InitLookUpCol(BLookUpEditXnoPostovaAdresa, NameOf(tOrganizacia.Adresy))
        '
        BindXpoLookup(BLookUpEditXnoUcet, NameOf(tBankaUcet.IBANformat), EditObjectSOLLATRA.BankoveUcty, NameOf(tOrganizacia.HlavnyUcet) & "!",
            $"{NameOf(tBankaUcet.IBANformat)}", $"{NameOf(tBankaUcet.BankUstav)}.{NameOf(tBankUstav.Nazov)}", $"{NameOf(tBankaUcet.BankUstav)}.{NameOf(tBankUstav.SWIFT)}")
        InitLookUpCol(BLookUpEditXnoUcet, NameOf(tOrganizacia.BankoveUcty))
        '
        BindXpoTextEdit(BTextEditVariabilnySymbol, NameOf(tSOLLATRA.VariabilnySymbol))
        BindXpoTextEdit(BTextEditKonstantnySymbol, NameOf(tSOLLATRA.KonstantnySymbol))
        BindXpoTextEdit(BTextEditSpecifickySymbol, NameOf(tSOLLATRA.SpecifickySymbol))
        '
        BindXpoTextEdit(BButtonEditUlozeniePriloh, NameOf(tSOLLATRA.UlozeniePriloh))
    End Sub

    ''' <summary>
    ''' Called once per lookup, after that lookup's BindXpoLookup call.
    ''' </summary>
    Private Sub InitLookUpCol(ByRef bLookUp As bLookUpEditXno, lPoleTabulky As String)
        bLookUp.ParentObject = EditObject
        bLookUp.DetailMember = lPoleTabulky
    End Sub

    Private Sub BButtonEditVykazy_ButtonClick(sender As Object, e As EventArgs) _
        Handles BButtonEditUlozeniePriloh.ButtonClick
        Dim FBD As New FolderBrowserDialog
        FBD.RootFolder = Environment.SpecialFolder.MyComputer 'this is the starting directory
        ' The dialog starts in the user directory, which is created first if it does not exist.
        FBD.SelectedPath = AplikaciaData.Cesty.UserDir("")
        FBD.Description = "Priečinok pre ukladanie výkazov"
        If Not My.Computer.FileSystem.DirectoryExists(FBD.SelectedPath) Then
            Try
                My.Computer.FileSystem.CreateDirectory(FBD.SelectedPath)
            Catch ex As Exception
                ' A failure only shows a message, and the dialog still opens.
                Info.Zakaz("Nie je možné vytvoriť priečinok: """ & FBD.SelectedPath & """!")
            End Try
        End If

        ' Cancelling leaves both the record and the editor unchanged.
        If FBD.ShowDialog = DialogResult.OK Then
            EditObjectSOLLATRA.UlozeniePriloh = FBD.SelectedPath
            ' The editor is set directly so that it shows the new path straight away.
            BButtonEditUlozeniePriloh.EditValue = EditObjectSOLLATRA.UlozeniePriloh
        End If
    End Sub
End Class
End Namespace
