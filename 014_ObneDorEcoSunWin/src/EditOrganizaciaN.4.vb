' Handles an organization record's edit form. It runs a license count check when the form is
' built, shows the tax ID editor as read-only once the control is created, and handles the
' registration number editor's buttons and validation. Both constructors call InitLicense before
' InitProperties, and the parameterized one also stores the edit object in oPomocnyObjekt. Option
' Compare Text makes string comparisons case-insensitive, including the Select Case on license
' keys.
Option Compare Text

Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Base.ExtensionsString
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EditOrganizaciaN
    Inherits ObneDor.Fw.Win._frmEditDetail
    ''' <summary>
    ''' Evaluated once per form instance, when the field initializers run.
    ''' </summary>
    Private ObneDorESWDat As Boolean = My.Computer.FileSystem.FileExists("c:\ObneDorESW.dat")
    Private isInitilized As Boolean = False

    ''' <summary>
    ''' CType throws if AplikaciaData is not an AplikaciaDataEcosun, so the members that use it
    ''' expect the ecosun application data.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Private ReadOnly Property PriamyZapisOsoby As Boolean
        Get
            Return ADE.Nastavenia.Global.CrmOrgPriamyZapisOsoby
        End Get
    End Property


    ''' <summary>
    ''' True only when the unit of work has its own organization set and that organization's Oid
    ''' equals the Oid of the organization being edited; false when none is set.
    ''' </summary>
    Private ReadOnly Property JeVlastnaOrganizacia As Boolean
        Get
            JeVlastnaOrganizacia = False


            If CType(EditUnitOfWork, UnitOfWorkEcoSun).VlastnaOrganizacia IsNot Nothing Then
                If CType(EditUnitOfWork, UnitOfWorkEcoSun).VlastnaOrganizacia.Oid.Equals(EditObjectOrganizacia.Oid) Then
                    JeVlastnaOrganizacia = True
                End If
            End If

        End Get
    End Property

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        InitLicense()
        InitProperties()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        sw = New Stopwatch()

        ' This call is required by the designer.
        InitializeComponent()
        InitLicense()

        ' Batching the layout updates lets the changes made by InitProperties take effect in one
        ' layout pass instead of one pass per change.
        LayoutControlOrganizacia.BeginUpdate()
        InitProperties()
        LayoutControlOrganizacia.EndUpdate()

        Me.oPomocnyObjekt = EditObject
        Me.BarBackgroundColor = EcoSun.Data.Konstanty.BackColorOrganizacie

    End Sub

    ''' <summary>
    ''' Runs after the base creates the control. The read-only colors are applied first, and the
    ''' disabled fore color is then forced to black so the tax ID text stays readable.
    ''' </summary>
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        SpolFun.SetReadonlyColors(BTextEditDIC, True)
        BTextEditDIC.Properties.AppearanceDisabled.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Skipped in design mode. If any licensed module among Pro, Crm and Vtz has limit -1, the
    ''' method exits with no count check. Otherwise, when none of the other listed modules is
    ''' licensed, it picks the module with the largest limit and passes that module's limit and demo
    ''' property names to LicenciaPocet. For example, Pro=5 and Crm=20 picks Crm with 10.
    ''' </summary>
    Private Sub InitLicense()
        If Systemove.IsDesignMode = False Then

            Dim licencie As tLicencie = CType(AplikaciaData, AplikaciaDataEcosun).Licencie
            Dim Pro As Integer = 0
            Dim Crm As Integer = 0
            Dim Vtz As Integer = 0

            Dim slovnik As New SortedDictionary(Of String, Integer)

            If licencie.AppPro = True Then
                Pro = licencie.AppProLimit
                If Pro = -1 Then
                    Exit Sub
                End If
                slovnik.Add("lNumPro", Pro)
            End If
            If licencie.AppCrm = True Then
                Crm = licencie.AppCrmLimit
                If Crm = -1 Then
                    Exit Sub
                End If
                slovnik.Add("lNumCrm", Crm)
            End If
            If licencie.AppVtz = True Then
                Vtz = licencie.AppVtzLimit
                If Vtz = -1 Then
                    Exit Sub
                End If
                slovnik.Add("lNumVtz", Vtz)
            End If

            If Not (licencie.AppPam = True OrElse licencie.AppEsc = True OrElse licencie.AppSHOP = True OrElse licencie.AppFENREVEL = True OrElse licencie.AppPU = True OrElse licencie.AppJU = True) Then

                If slovnik.Count <> 0 Then
                    ' OrderByDescending is stable and the SortedDictionary enumerates keys
                    ' alphabetically, so a tie goes to lNumCrm, then lNumPro, then lNumVtz. For
                    ' example, Pro=5 and Crm=5 picks lNumCrm.
                    Dim LicencieMax As KeyValuePair(Of String, Integer) = slovnik.OrderByDescending(Function(x) x.Value).First()

                    If LicencieMax.Key IsNot Nothing Then
                        Select Case LicencieMax.Key
                            Case "lNumPro"
                                AplikaciaWin.SpolocneAppWin.LicenciaPocet(EditUnitOfWork, GetType(tOrganizacia), NameOf(licencie.AppProLimit), Me, NameOf(licencie.AppProDemo), 10, Nothing)
                            Case "lNumCrm"
                                AplikaciaWin.SpolocneAppWin.LicenciaPocet(EditUnitOfWork, GetType(tOrganizacia), NameOf(licencie.AppCrmLimit), Me, NameOf(licencie.AppCrmDemo), 10, Nothing)
                            Case "lNumVtz"
                                AplikaciaWin.SpolocneAppWin.LicenciaPocet(EditUnitOfWork, GetType(tOrganizacia), NameOf(licencie.AppVtzLimit), Me, NameOf(licencie.AppVtzDemo), 2, Nothing)
                            Case Else
                                AplikaciaWin.SpolocneAppWin.LicenciaPocet(EditUnitOfWork, GetType(tOrganizacia), NameOf(licencie.AppProLimit), Me, NameOf(licencie.AppProDemo), 1, Nothing)
                        End Select
                    End If

                End If
            End If


        End If
    End Sub


    ''' <summary>
    ''' Button 1 opens the VAT lookup flyout, prefilled with the current registration number. Its
    ''' result labels are hidden until the lookup runs, and the flyout's timer is started only after
    ''' the flyout is shown. Button 0 opens a grid dialog over the edited object's DalsieICDPH
    ''' collection.
    ''' </summary>
    Public Sub CheckVatButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BTextEditRegCis.ButtonClick
        If e.Button.Index = 1 Then

            Dim parameter As String = BTextEditRegCis.EditValue.ToString()
            Dim flyoutPanel As New bFlyoutPanelICDPH()
            'vlozte data
            flyoutPanel.Organizacia = EditObjectOrganizacia
            flyoutPanel.textBoxVatNumber.Text = parameter
            flyoutPanel.OwnerControl = BTextEditRegCis

            flyoutPanel.ProgressPanel1.Visible = True
            flyoutPanel.BLabel1.Text = String.Empty
            flyoutPanel.BSimpleButton2.Image = My.Resources.internet_browse
            flyoutPanel.labelAddress.Visible = False
            flyoutPanel.labelCompanyName.Visible = False
            flyoutPanel.labelRequestDate.Visible = False
            flyoutPanel.ShowBeakForm(True)
            flyoutPanel.Timer1.Enabled = True
        ElseIf e.Button.Index = 0 Then
            Dim uokno As New ObneDor.Fw.Win.frmVyberZGridu(GetType(tIcdph), Me.EditObject, "DalsieICDPH", Me.AplikaciaWin, My.Resources.Ďalšie_IČ_DPH, Nothing, Nothing)
            uokno.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Fills an empty tax ID field from the registration number, keeping only the digit characters.
    ''' For example, "SK 123 456" becomes "123456".
    ''' </summary>
    Private Sub BTextEditRegCis_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles BTextEditRegCis.Validating
        'scenar 1:
        If DataSpolFun.MaHodnotu(BTextEditRegCis) = True Then
            If BTextEditDIC.EditValue.ToString.IsEmpty Then
                Dim cisloIco As String = BTextEditRegCis.EditValue.ToString().Trim()
                Dim cleanedIco As String = String.Empty

                For Each i As Char In cisloIco
                    If Char.IsDigit(i) Then
                        cleanedIco &= i
                    End If
                Next

                ' A registration number with no digits leaves the tax ID field unchanged rather
                ' than setting it to an empty string.
                If Not String.IsNullOrEmpty(cleanedIco) Then
                    BTextEditDIC.EditValue = cleanedIco
                End If
            End If

        End If
    End Sub

End Class
