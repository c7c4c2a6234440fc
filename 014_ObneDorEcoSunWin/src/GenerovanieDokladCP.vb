' A modal dialog that lets the user pick which document type to generate from a given document and
' which warehouse to use. It hands both back through public fields once OK passes validation. The
' two document-taking constructors set the mode flags, open a unit of work and call PoInite.
' PoInite binds the type combo and the warehouse lookup, and drops the delivery-note and invoice
' choices when access is denied. Load then registers validators from the same flags, and Shown
' hides fields to match. In warehouse-only mode the type is neither validated nor returned, and
' the open-order check is skipped.
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Public Class GenerovanieDokladCP
    Inherits bXtraFormParam

    ' berie doklad

    Dim Uow As UnitOfWorkEcoSun

    ' POZOR tento doklad sa nezapíše, nerobte nad ním Save
    Dim EditDoklad As tDoklad
    ''' <summary>
    ''' Results the caller reads after DialogResult is OK; VybranyTypDokladu keeps its default value
    ''' in warehouse-only mode.
    ''' </summary>
    Public VybranyTypDokladu As eVytvoritTypDokladu
    Public VybranySklad As tSklad
    ''' <summary>
    ''' Defaults to True, which makes the warehouse field visible and required; only the
    ''' four-argument constructor can set it to False.
    ''' </summary>
    Private PolozkyBezSkladu As Boolean = True
    ''' <summary>
    ''' True only through the three-argument constructor; the type combo is then hidden, not
    ''' validated and not copied to VybranyTypDokladu.
    ''' </summary>
    Private ReadOnly LenVyberSkladu As Boolean

    ''' <summary>
    ''' Looks up the language label of the member named Stlpec on the document's persistent class,
    ''' using Slovak and its culture, and returns the trimmed name; it needs Uow and EditDoklad,
    ''' which only the document-taking constructors set.
    ''' </summary>
    Private Function VratText(ByVal Stlpec As String) As String
        Dim CI As XPClassInfo = Uow.GetClassInfo(EditDoklad.GetType)
        Dim Nazov As String = String.Empty
        Dim TextOKNO As String = String.Empty
        Dim vrat As String = String.Empty
        SpravaDefaultDatabazy.GetLanguage(CI.GetMember(Stlpec), Nazov, TextOKNO,
                                          AplikaciaData, eTypJazyka.SK, AplikaciaBase.GetSunCulture(eTypJazyka.SK, 1))
        vrat = Nazov.Trim
        Return vrat
    End Function

    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, pDoklad As tDoklad, lPolozkyBezSkladu As Boolean)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        PolozkyBezSkladu = lPolozkyBezSkladu
        LenVyberSkladu = False
        Me.Icon = pParentForm.Icon

        Uow = New UnitOfWorkEcoSun(AplikaciaData)

        EditDoklad = pDoklad
        PoInite()

    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, pDoklad As tDoklad)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        PolozkyBezSkladu = True
        LenVyberSkladu = True
        Me.Icon = pParentForm.Icon

        Uow = New UnitOfWorkEcoSun(AplikaciaData)

        EditDoklad = pDoklad
        PoInite()
    End Sub

    ''' <summary>
    ''' This and the next two constructors skip PoInite, so the combo and lookup are not bound, and
    ''' Uow and EditDoklad stay Nothing.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lFormParam As FormParam)
        MyBase.New(lAplikaciaWin, lFormParam)
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Private Sub GenerovanieDokladu_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Return
        Me.NaEnterZatvorForm = True

        BLayoutControlMain.BeginUpdate()
        BLayoutControlMain.EndUpdate()

        InitValidators()

    End Sub

    Private Sub PoInite()

        SpolFun.BindImageComboBoxEditEnum(BImageComboTypDokladu, GetType(eVytvoritTypDokladu), String.Empty, Nothing, False)

        BImageComboTypDokladu.EditValue = eVytvoritTypDokladu.Objednavku
        ' Denial at either the agenda level or the record level is enough to remove the three
        ' choices; the separate check below can remove them as well, so each permission acts on
        ' its own.
        If AplikaciaData.AktualnyUzivatel.PristupAgendyCZV("OasisFaDlVE", eOpravnenieAgendaCo.Agenda, False) = eOpravnenieAgendaUzivatel.Zakazane _
            Or AplikaciaData.AktualnyUzivatel.PristupAgendyCZV("OasisFaDlVE", eOpravnenieAgendaCo.Zaznam, False) = eOpravnenieAgendaUzivatel.Zakazane Then
            BImageComboTypDokladu.OdstranItem(eVytvoritTypDokladu.Dodak)
            BImageComboTypDokladu.OdstranItem(eVytvoritTypDokladu.Dodak_FA)
            BImageComboTypDokladu.OdstranItem(eVytvoritTypDokladu.Fakturu)
        End If

        ' plní lov Sklad
        Dim XPCSklad As New XPCollectionSun(Uow, GetType(tSklad))
        Dim sort As SortingCollection
        sort = New SortingCollection
        ' Warehouses are listed by number, ascending, and the lookup shows the Cislo and Nazov
        ' columns.
        sort.Add(New DevExpress.Xpo.SortProperty("Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
        XPCSklad.Sorting = sort
        SpolFun.BindXpoLookup(BLookUpEditXpcSklad, "CisloNazov", XPCSklad, Nothing, {"Cislo", "Nazov"}, Nothing, 0)
        Me.BLookUpEditXpcSklad.HodnotaAutomatickyPamatat = True

        ' Mám pristup k agende?
        If Uow.Pristup("FENREVEL_CPVytvorFADL") = ePristup.Nepovoleny Then
            BImageComboTypDokladu.OdstranItem(eVytvoritTypDokladu.Dodak)
            BImageComboTypDokladu.OdstranItem(eVytvoritTypDokladu.Dodak_FA)
            BImageComboTypDokladu.OdstranItem(eVytvoritTypDokladu.Fakturu)
        End If


    End Sub

    Private Sub BSimpleButtonOK_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonOK.Click

        ' The open-order check runs before validation; if the user declines, the form is already
        ' closed, and neither DialogResult OK nor the result fields are set.
        If Not LenVyberSkladu AndAlso Not SkontrolujNevybaveneDokladyOrganizacie() Then Return

        If dxValidationProvider1.Validate Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            If Not LenVyberSkladu Then VybranyTypDokladu = CType(BImageComboTypDokladu.EditValue, eVytvoritTypDokladu)
            ' Read even when the warehouse field is hidden and has no validation rule, in which
            ' case it can be Nothing.
            VybranySklad = BLookUpEditXpcSklad.EditValue
            Me.Close()
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub BLayoutControlMain_LayoutUpgrade(ByVal sender As System.Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub InitValidators()
        If Not LenVyberSkladu Then
            dxValidationProvider1.SetValidationRule(BImageComboTypDokladu, New ValidationNieJePrazdny With {.ErrorType = ErrorType.Critical})
        End If

        ' These rules mirror the visibility set in the Shown handler, so a hidden field is never
        ' required.
        If PolozkyBezSkladu Then dxValidationProvider1.SetValidationRule(BLookUpEditXpcSklad, New ValidationNieJePrazdny With {.ErrorType = ErrorType.Critical})

    End Sub

    Private Sub GenerovanieDokladCP_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        LayoutControlItemSklad.ContentVisible = (PolozkyBezSkladu)
        LayoutControlItem3.ContentVisible = Not LenVyberSkladu
    End Sub

    Private Function SkontrolujNevybaveneDokladyOrganizacie() As Boolean
        If AplikaciaData.SpolocneAppData.Roofing Then
            ' Only delivery notes, with or without an invoice, are checked, and only when the
            ' Roofing setting is on. The document is cast to tDokladFenrevelShop, so it must be one.
            If EditDoklad IsNot Nothing AndAlso {eVytvoritTypDokladu.Dodak, eVytvoritTypDokladu.Dodak_FA}.Contains(CType(BImageComboTypDokladu.EditValue, eVytvoritTypDokladu)) Then
                ' A null or empty value means the partner has nothing open, and the check passes
                ' without asking; otherwise the value is shown to the user as the open order
                ' number.
                Dim NevybaveneObjOrganizacie As String = CType(EditDoklad, tDokladFenrevelShop).Organizacia.NevybaveneObjOrganizacie
                If Not String.IsNullOrEmpty(NevybaveneObjOrganizacie) AndAlso Not ObneDor.Fw.Win.Info.Yn($"Partner {CType(EditDoklad, tDokladFenrevelShop).Organizacia.Nazov} má otvorenú objednávku čislo: {NevybaveneObjOrganizacie}. Pokračovať?") Then
                    ' Closing here without setting DialogResult leaves the caller with a cancelled
                    ' dialog.
                    Me.Close()
                    Return False
                End If
            End If
        End If
        Return True
    End Function

End Class
