' A dialog for choosing which document type to generate and from which warehouse. After a
' validated OK, the choice is left in the public fields VybranyTypDokladu and VybranySklad for the
' caller. The constructor that takes the parent form and the flag creates the unit of work, binds
' the type combo and the warehouse lookup, and stores the flag. Load then attaches the validators
' and Shown sets the warehouse item's visibility, and both read that same flag.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class GenerovanieDokladCD
    Inherits bXtraFormParam

#Region "Variables/Properties"
    Private Uow As UnitOfWorkEcoSun
    Private EditDoklad As tDoklad
    Public VybranyTypDokladu As eVytvoritTypDokladu
    Public VybranySklad As tSklad
    ''' <summary>
    ''' Set by the main constructor; it decides both whether a warehouse is required and whether the
    ''' warehouse field is shown.
    ''' </summary>
    Private PolozkyBezSkladu As Boolean = True

#End Region


#Region "Get Set"
    ''' <summary>
    ''' Reads the XPO class metadata of EditDoklad's runtime type, so EditDoklad and Uow must be
    ''' assigned before calling. It returns the first, trimmed text that GetLanguage fills for
    ''' member Stlpec.
    ''' </summary>
    Private Function VratText(ByVal Stlpec As String) As String
        Dim metadata As XPClassInfo = Uow.GetClassInfo(EditDoklad.GetType)
        Dim Text1 As String = String.Empty
        Dim Text2 As String = String.Empty
        SpravaDefaultDatabazy.GetLanguage(metadata.GetMember(Stlpec), Text1, Text2, Me.AplikaciaData, eTypJazyka.Anglicky, AplikaciaBase.GetSunCulture(eTypJazyka.Anglicky, 1))
        Return Text1.Trim
    End Function
#End Region


#Region "Konstruktor"
    ''' <summary>
    ''' Only this constructor creates Uow and calls PoInite; the other constructors leave the combo
    ''' and the lookup unbound.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, ByVal pDoklad As tDoklad, lPolozkyBezSkladu As Boolean)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()
        ' Stored before PoInite runs and before Load and Shown, since InitValidators and the Shown
        ' handler both read it.
        Me.PolozkyBezSkladu = lPolozkyBezSkladu
        Me.Icon = pParentForm.Icon
        Me.Uow = New UnitOfWorkEcoSun(Me.AplikaciaData)


        Me.PoInite()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lFormParam As FormParam)
        MyBase.New(lAplikaciaWin, lFormParam)
        InitializeComponent()
    End Sub
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()

    End Sub

#End Region

#Region "Overrides"

    Private Sub GenerovanieDokladu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub
        Me.NaEnterZatvorForm = True
        BLayoutControlMain.BeginUpdate()

        BLayoutControlMain.EndUpdate()

        Me.InitValidators()

    End Sub
#End Region

    Private Sub PoInite()

        SpolFun.BindImageComboBoxEditEnum(BImageComboTypDokladu, GetType(eVytvoritTypDokladu), String.Empty, Nothing, False)
        ' Orders is preselected, so the required-type rule passes unless the user clears it.
        BImageComboTypDokladu.EditValue = eVytvoritTypDokladu.Objednavku
        ' Write access on agenda "OasisFaDlVE" under either check removes the delivery note,
        ' delivery note with invoice and invoice choices from the combo.
        If Me.AplikaciaData.AktualnyUzivatel.PristupAgendyCZV("OasisFaDlVE", eOpravnenieAgendaCo.Moze, False) = eOpravnenieAgendaUzivatel.Zapis Or Me.AplikaciaData.AktualnyUzivatel.PristupAgendyCZV("OasisFaDlVE", eOpravnenieAgendaCo.Nemoze, False) = eOpravnenieAgendaUzivatel.Zapis Then
            BImageComboTypDokladu.OdstranItem(eVytvoritTypDokladu.Dodak)
            BImageComboTypDokladu.OdstranItem(eVytvoritTypDokladu.Dodak_FA)
            BImageComboTypDokladu.OdstranItem(eVytvoritTypDokladu.Fakturu)
        End If

        BImageComboTypDokladu.OdstranItem(eVytvoritTypDokladu.Dodak)
        BImageComboTypDokladu.OdstranItem(eVytvoritTypDokladu.Dodak_FA)
        BImageComboTypDokladu.OdstranItem(eVytvoritTypDokladu.Fakturu)


        ' Warehouses are sorted ascending by Cislo; the lookup shows CisloNazov and lists the
        ' Cislo and Nazov columns.
        Dim xpcSklad As New XPCollectionSun(Uow, GetType(tSklad))
        With xpcSklad
            Dim BSortingCollection1 As New DevExpress.Xpo.SortingCollection
            BSortingCollection1.Add(New DevExpress.Xpo.SortProperty(NameOf(tSklad.Cislo), DB.SortingDirection.Ascending))
            .Sorting = BSortingCollection1
        End With
        SpolFun.BindXpoLookup(BLookUpEditXpcSklad, NameOf(tSklad.CisloNazov), xpcSklad, Nothing, New String() {NameOf(tSklad.Cislo), NameOf(tSklad.Nazov)}, Nothing, 0)
        BLookUpEditXpcSklad.HodnotaAutomatickyPamatat = True
        BImageComboTypDokladu.OdstranItem(eVytvoritTypDokladu.Dodak)
        BImageComboTypDokladu.OdstranItem(eVytvoritTypDokladu.Dodak_FA)
        BImageComboTypDokladu.OdstranItem(eVytvoritTypDokladu.Fakturu)
    End Sub


#Region "Handles"

#End Region

    ''' <summary>
    ''' If validation fails the dialog stays open and the public fields keep their old values.
    ''' EditValue is assigned straight to the typed fields.
    ''' </summary>
    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        If dxValidationProvider1.Validate Then
            Me.DialogResult = DialogResult.OK
            Me.VybranyTypDokladu = BImageComboTypDokladu.EditValue
            Me.VybranySklad = BLookUpEditXpcSklad.EditValue
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closing a modal form this way without setting DialogResult leaves the caller with Cancel.
    ''' </summary>
    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub


    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
    Private Sub InitValidators()
        ' A document type is always required; a warehouse is required only when PolozkyBezSkladu
        ' is True, matching its visibility in the Shown handler.
        dxValidationProvider1.SetValidationRule(BImageComboTypDokladu, New ValidationNieJePrazdny With {.ErrorType = ErrorType.Critical})
        If PolozkyBezSkladu Then
            dxValidationProvider1.SetValidationRule(BLookUpEditXpcSklad, New ValidationNieJePrazdny With {.ErrorType = ErrorType.Critical})
        End If
    End Sub

    Private Sub GenerovanieDokladCP_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.LayoutControlItemSklad.ContentVisible = PolozkyBezSkladu

    End Sub
End Class
