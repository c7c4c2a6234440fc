' Settings panel for access rights and record filtering. On load it binds its check boxes, text
' fields and an external-user lookup to two shared settings objects, NastaveniaGlobal and
' NastaveniaFwGlobal, so edits go straight into those settings. It then decides which of those
' controls the current user may change, based on whether user permissions are applied, the user's
' type and the Rennolor flag. Toggling the fix-filter check box also switches the global
' collection security mode at once, without waiting for a save.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Data

Public Class parPrava

    ''' <summary>
    ''' Hands the parameter object to the base class before the designer creates the controls.
    ''' </summary>
    Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "Validate+Save"

    ''' <summary>
    ''' Accepts every state, so saving this panel is never blocked by validation.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parCrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Bindings are created with formatting enabled, so each control's EditValue is converted
        ' to and from the named settings property.
        Me.BCheckEditFixFilter.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobal,
                                                                               "FixFilter", True))
        Me.BCheckEdit1UcastUlohy.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobal,
                                                                                    "FixFilterUcastniciUlohy", True))
        ' With permissions off, the two fix-filter items keep their bindings but hide their
        ' content. With permissions on, they are shown but disabled, and only an Administrator
        ' re-enables them. If there is no current user, they stay disabled.
        If ParentFormEcoSun.AplikaciaData.ApplyUserPremissions = False Then
            Me.LayoutControlItemUP2.ContentVisible = False
            Me.LayoutControlItemUP1.ContentVisible = False
        Else
            Me.BCheckEditFixFilter.Enabled = False
            Me.BCheckEdit1UcastUlohy.Enabled = False
            If ParentFormEcoSun.AplikaciaDataEcoSun.AktualnyUzivatel IsNot Nothing AndAlso
               ParentFormEcoSun.AplikaciaDataEcoSun.AktualnyUzivatel.TypUzivatel = eTypUzivatel.Administrator Then
                Me.BCheckEditFixFilter.Enabled = True
                Me.BCheckEdit1UcastUlohy.Enabled = True

            End If
        End If
        Me.BCheckEditOrgStrukNadriad.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobal,
                                                                               "PravaOrganStruktNadriad", True))
        Me.BCheckEditOrgStrukPodriad.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobal,
                                                                               "PravaOrganStrukt", True))
        Me.BCheckEditUlohyPodriad.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobal,
                                                                                    "UlohyLenPodriadenym", True))
        Me.BTextEditOkremIDNadriad.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobal,
                                                                               "OkremIDNadriad", True))
        Me.BTextEditOkremIDPodriad.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaGlobal,
                                                                               "OkremIDPodriad", True))


        Me.BCheckEditZamykanie.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaFwGlobal,
                                                                              "ZamykanieZaznamov", True))

        ' The lookup source reads users through the framework settings session and keeps only
        ' users that are neither invalid nor web-blocked.
        Dim lUser As New XPCollectionSun(Me.NastaveniaFwGlobal.Session, GetType(tUzivatel))
        lUser.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse("Neplatny = FALSE AND WebBlokovane = FALSE")
        SpolFun.BindXpoLookup(Me.BLookUpEditExtUzivatel, "LoginMeno", lUser,
                                                              "ExternyUzivatel!", {"LoginMeno"}, Me.NastaveniaFwGlobal, 0)

        ' Without the Rennolor flag, both exclusion ID fields stay bound but are disabled, so
        ' their stored values can't be edited here.
        If Me.ParentFormEcoSun.AplikaciaData.SpolocneAppData.Rennolor = False Then
            Me.BTextEditOkremIDNadriad.Enabled = False
            Me.BTextEditOkremIDPodriad.Enabled = False
        End If

        ' Runs last, after all bindings and enable/visibility rules above have been set.
        Me.OznacGlobalnePrvky(Me.BLayoutControl1)

    End Sub

    Private Sub BCheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditFixFilter.CheckedChanged
        ' Applies immediately: checked selects Own collection security, and unchecked selects
        ' None.
        If BCheckEditFixFilter.Checked = True Then
            GlobalData.GlobalCollectionSecurity = GlobalData.CollectionSecurity.Own
        Else
            GlobalData.GlobalCollectionSecurity = GlobalData.CollectionSecurity.None
        End If

    End Sub

    ''' <summary>
    ''' Despite its name, this handler runs when focus leaves the check edit, not on each change of
    ''' its check state.
    ''' </summary>
    Private Sub BCheckEditOrgStruk_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditOrgStrukNadriad.Leave
        If Me.ParentFormEcoSun Is Nothing Then
            Me.ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Global.PravaOrganStrukt = Me.BCheckEditOrgStrukNadriad.EditValue
            Me.ParentFormEcoSun.AplikaciaDataEcoSun.SpolocneAppData.DajPristupovePrava()
        End If
    End Sub
    ''' <summary>
    ''' Like the handler above, this one is wired to the Leave event rather than to CheckedChanged.
    ''' </summary>
    Private Sub BCheckEditUlohyPodriad_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditUlohyPodriad.Leave
        If Me.ParentFormEcoSun Is Nothing Then
            Me.ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Global.UlohyLenPodriadenym = Me.BCheckEditUlohyPodriad.EditValue
            Me.ParentFormEcoSun.AplikaciaDataEcoSun.SpolocneAppData.DajPristupovePrava()
        End If
    End Sub

#End Region

End Class
