' Supports a document edit form with lazily cached data views over bank accounts and addresses,
' constructor setup of the discount helper, menu items and discount-blocking caption, a timer that
' closes the window by clicking an edit button chosen by EditMod, and the margin label. VypisMarzu
' is the central path: it calls NastavZbernyDoklad, NastavMarzu, NastavZaklad, NastavTrzbaTovar
' and NastavMarzaTovar, each of which reads EditObject by its runtime type. From those values it
' builds the label text, tooltip, caption and colour, then appends discount totals from Led. Each
' view getter creates its object once in a backing field and returns the same instance afterwards.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditDoklad
    Inherits Fw.Win._frmEditDetail

    Public Nacitane As Boolean = False
    Private rtfConverter As New System.Windows.Forms.RichTextBox

    Private ReadOnly Property VlastneHS As tHS
        Get
            ' Filled from the persons whose login user is the current user, taking the first one's
            ' HS. If no person matches, the field stays Nothing and the query runs again on every
            ' access.
            If _VlastneHS Is Nothing Then
                _VlastneHS = (From o In Led.Uow.Query(Of tOsoba)()
                              Where o.LoginUzivatel.Oid = AplikaciaData.AktualnyUzivatel.Oid
                              Select o.HS).FirstOrDefault
            End If

            Return _VlastneHS
        End Get
    End Property

    Public ReadOnly Property VlastneBankUcty() As XpViewSun
        Get
            ' Built once, so the criteria depend on EditMod at first access; a later change of
            ' EditMod does not rebuild the view.
            If _VlastneBankUcty Is Nothing Then
                _VlastneBankUcty = New XpViewSun(EditUnitOfWork, GetType(tBankovyUcet))
                Dim oPelvino As tOrganizacia = Led.Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)} = ?", CType(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.IcoPelvinoCZ))
                ' When EditMod is zero, only accounts of the GlobalOasis own organization with
                ' Neplatny False are included.
                If EditMod = 0 Then
                    _VlastneBankUcty.Criteria = CriteriaOperator.Parse($"Organizacia = ? And Neplatny = ?", CType(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis?.VlastnaOrganizacia.Oid, False)
                    If AplikaciaData.SpolocneAppData.Pelvino AndAlso oPelvino IsNot Nothing Then
                        ' When the Pelvino flag is set and an organization with the configured
                        ' ICO exists, its accounts are added with Or.
                        _VlastneBankUcty.Criteria = _VlastneBankUcty.Criteria Or CriteriaOperator.Parse($"Organizacia = ? And Neplatny = ?", oPelvino, False)
                    End If
                Else
                    ' In any other mode the organization comes from the Global setting instead,
                    ' and accounts are not filtered by Neplatny.
                    _VlastneBankUcty.Criteria = CriteriaOperator.Parse($"Organizacia = ? ", CType(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid)
                    ' The Pelvino organization's accounts are Or-ed in the same way, also without
                    ' the Neplatny filter.
                    If AplikaciaData.SpolocneAppData.Pelvino AndAlso oPelvino IsNot Nothing Then
                        _VlastneBankUcty.Criteria = _VlastneBankUcty.Criteria Or CriteriaOperator.Parse($"Organizacia = ? ", oPelvino)
                    End If

                End If
            End If
            Return _VlastneBankUcty
        End Get
    End Property

    Public ReadOnly Property BankUcty() As XpViewSun
        Get
            If _BankUcty Is Nothing Then
                ' This getter sets no criteria, so the view's filtering is left to whoever uses
                ' it.
                _BankUcty = New XpViewSun(EditUnitOfWork, GetType(tBankovyUcet))
            End If
            Return _BankUcty
        End Get
    End Property


    Public ReadOnly Property AdresyAll() As XpViewSun
        Get
            If (_AdresyAll Is Nothing) Then
                ' Created with no criteria here, like Adresy below; both are separate view
                ' instances over tAdresa.
                _AdresyAll = New XpViewSun(EditUnitOfWork, GetType(tAdresa))
            End If
            Return _AdresyAll
        End Get
    End Property

    Public ReadOnly Property Adresy() As XpViewSun
        Get
            If _Adresy Is Nothing Then
                _Adresy = New XpViewSun(EditUnitOfWork, GetType(tAdresa))
            End If
            Return _Adresy
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' InitializeComponent must run before the init calls because they set captions and visibility
    ''' on designer controls. InicializujPrvkylBlokovanieZlava also relies on EditObject being
    ''' available after MyBase.New(EDP). The parameterless constructor skips all of this setup.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        InitZlavyHelper()
        InicializujPrvkylBlokovanieZlava()
        InicializujMenuFunkcie()
        SkontrolujZmenuNazvuOrganizacie(True, False)
    End Sub


    Private Sub InitZlavyHelper()
        oZlavyHelperWinOasis = New ZlavyHelperWinOasis(AplikaciaWin)
    End Sub


    Friend Overridable Sub InicializujMenuFunkcie()
        ' The scan-quantity button is shown only when TerminalEan reports the terminal as switched
        ' on for this application data.
        BarButtonItemAplikovatScanMnozstvo.Visibility = If(TerminalEan.VratJeZapnuty(CType(AplikaciaData, AplikaciaDataEcosun)), DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)

        ' The Fnc submenu is only ever made visible here, never hidden, so otherwise it keeps its
        ' designer visibility.
        If BarButtonItemAplikovatScanMnozstvo.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then
            BarSubItemFnc.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
    End Sub

    Private Sub InicializujPrvkylBlokovanieZlava()
        Dim ot As tDoklad = CType(EditObject, tDoklad)

        ' The caption offers the opposite action: a document with blocked discounts shows
        ' "unblock", otherwise "block".
        If ot.BlokovanaZlava Then
            BarZablokovatZlavy.Caption = "Odblokovať zľavy"
        Else
            BarZablokovatZlavy.Caption = "Zablokovať zľavy"
        End If
    End Sub

    Private WithEvents KonciaciTimer As System.Windows.Forms.Timer

    Private Sub KonciaciTimer_Tick(sender As Object, e As EventArgs) Handles KonciaciTimer.Tick
        ' Stopped first so the button click below happens only once per UkonciOknoTimerom call.
        KonciaciTimer.Stop()

        ' DialogOnly cancels, EditOnly saves, and AddOnly or AddOrEdit takes the "next" button;
        ' any other mode does nothing.
        If EditMod = EditMod.DialogOnly Then
            UcStyriEditTlacitka1.cmdZrusit.PerformClick()
        ElseIf EditMod = EditMod.EditOnly Then
            UcStyriEditTlacitka1.cmdUlozit.PerformClick()
        ElseIf EditMod = EditMod.AddOnly Or EditMod = EditMod.AddOrEdit Then
            UcStyriEditTlacitka1.cmdDalsi.PerformClick()
        End If
    End Sub
    Public Sub UkonciOknoTimerom()

        ' Any previous timer is stopped and disposed so that repeated calls never leave several
        ' timers firing.
        If KonciaciTimer IsNot Nothing Then
            KonciaciTimer.Stop()
            KonciaciTimer.Dispose()
            KonciaciTimer = Nothing
        End If
        KonciaciTimer = New System.Windows.Forms.Timer()
        ' A Windows Forms timer ticks on the UI thread through the message loop, so the click runs
        ' about 100 ms later, after the caller has returned.
        KonciaciTimer.Interval = 100
        KonciaciTimer.Enabled = True
    End Sub

    Public Sub MoveBarButtons()
        ' ForceInitialize makes sure the bar's item links exist before a new link is inserted at
        ' index 3.
        BarManager.ForceInitialize()
        ' Led must be a tDokladFenrevelShop for this cast; the discount submenu is added only for
        ' sale or purchase documents.
        If CType(Led, tDokladFenrevelShop).TpohPredaj Or CType(Led, tDokladFenrevelShop).TpohNakup Then
            Dim LinkInsert As DevExpress.XtraBars.BarItemLink
            LinkInsert = Me.BarHlavny.ItemLinks.Insert(3, BarSubItemZlavy)
            LinkInsert.UserPaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        End If
    End Sub

    ''' <summary>
    ''' Returns 0 unless EditObject matches one of the types. The checks run in order, so a later
    ''' matching type overwrites an earlier result. A tDokladVE must also be a tDokladFS for the
    ''' casts to succeed.
    ''' </summary>
    Private Function NastavMarzu(ByVal lDokladZberny As Boolean) As Decimal
        Dim lMarza As Decimal = 0

        If TypeOf EditObject Is tDokladVE Then
            ' A collective document, or a delivery note (DL) not yet invoiced (FA), uses MarzaFA;
            ' every other tDokladVE uses Marza.
            If lDokladZberny Then
                lMarza = CType(CType(EditObject, tDokladVE), tDokladFS).MarzaFA
            Else
                'OASIS-6958
                If (CType(CType(Led, tDokladVE), tDokladFS).DL And Not CType(CType(Led, tDokladVE), tDokladFS).FA) Then
                    lMarza = CType(CType(EditObject, tDokladVE), tDokladFS).MarzaFA
                Else
                    lMarza = CType(CType(EditObject, tDokladVE), tDokladFS).Marza
                End If
            End If
        End If

        If TypeOf EditObject Is tDokladODPFV Then
            lMarza = CType(EditObject, tDokladODPFV).PredpokladMarza
        End If

        If TypeOf EditObject Is tDokladCP Then
            lMarza = CType(EditObject, tDokladCP).PredpokladMarza
        End If

        Return lMarza
    End Function

    Private Function NastavZbernyDoklad() As Boolean
        Dim lJeZberny As Boolean = False

        If TypeOf EditObject Is tDokladVE Then
            ' True only for a tDokladVE whose tDokladPEVE collective type is
            ' eTypZbernyDoklad.Doklad.
            If CType(CType(EditObject, tDokladVE), tDokladPEVE).TypZbernehoDokladu = eTypZbernyDoklad.Doklad Then
                lJeZberny = True
            End If
        End If

        Return lJeZberny
    End Function

    Private Function NastavZaklad() As Decimal
        Dim lZaklad As Decimal = 0
        If TypeOf EditObject Is tDokladVE Then
            lZaklad = CType(EditObject, tDokladVE).Zaklad
        End If

        If TypeOf EditObject Is tDokladODPFV Then
            lZaklad = CType(EditObject, tDokladODPFV).Zaklad
        End If

        If TypeOf EditObject Is tDokladCP Then
            lZaklad = CType(EditObject, tDokladCP).Zaklad
        End If

        Return lZaklad
    End Function

    ''' <summary>
    ''' tDokladCP gets no value here, so it keeps 0 goods revenue, and NastavMarzaTovar likewise
    ''' gives it 0.
    ''' </summary>
    Private Function NastavTrzbaTovar() As Decimal
        Dim lTrzbaTovar As Decimal = 0
        If TypeOf EditObject Is tDokladVE Then
            lTrzbaTovar = CType(CType(EditObject, tDokladVE), tDokladFS).TrzbaTovar
        End If

        If TypeOf EditObject Is tDokladODPFV Then
            lTrzbaTovar = CType(EditObject, tDokladODPFV).PredpokladTrzbaTovar
        End If

        Return lTrzbaTovar
    End Function

    Private Function NastavMarzaTovar() As Decimal
        Dim lMarzaTovar As Decimal = 0
        If TypeOf EditObject Is tDokladVE Then
            lMarzaTovar = CType(CType(EditObject, tDokladVE), tDokladFS).MarzaTovar
        End If

        If TypeOf EditObject Is tDokladODPFV Then
            lMarzaTovar = CType(EditObject, tDokladODPFV).PredpokladMarzaTovar
        End If

        Return lMarzaTovar
    End Function

    ''' <summary>
    ''' Holds the last margin text composed by VypisMarzu, including the case where the visible
    ''' label is later cleared.
    ''' </summary>
    <DevExpress.Xpo.NonPersistent()>
    Private Property TextMarzeDokladu As String

    Public Function VypisMarzu() As String
        ' Cleared first so that the early return below leaves the label empty.
        If Not Me.pBLabelControlMarza Is Nothing Then
            pBLabelControlMarza.Text = ""
        End If
        If AplikaciaData Is Nothing OrElse AplikaciaData.AktualnyUzivatel Is Nothing Then Return ""


        Dim lProc As Decimal = 0, lMarzaTovarPercento As Decimal = 0
        Dim lZberny As Boolean = NastavZbernyDoklad()

        Dim lMarza As Decimal = NastavMarzu(lZberny)
        Dim lZaklad As Decimal = NastavZaklad()

        ' With either flag set, the layout caption is blanked and the label text is not set from
        ' the margin. The description prefix goes into TextMarzeDokladu instead.
        Dim jeLUX As Boolean = ADE.SpolocneAppDataEcoSun.ZenleTix OrElse ADE.SpolocneAppDataEcoSun.Syrevan
        Dim jeKT30 As Boolean = False
        ' The percentage is relative to base minus margin. For example, Zaklad 150 and Marza 50
        ' give a divisor of 1.00 and lProc 50.
        lMarzaTovarPercento = (lZaklad - Matematicke.Round2(lMarza, 2)) / 100

        If lMarzaTovarPercento <> 0 Then
            ' Positive divisors below 0.001 (base exceeding margin by under 0.1) are skipped and
            ' leave lProc at 0. Negative divisors are still used.
            If Not (lMarzaTovarPercento > 0 And lMarzaTovarPercento < 0.001) Then
                lProc = lMarza / lMarzaTovarPercento  'vyuzitie modifikovaneho zakladu
            End If
        End If

        Dim lProc2, lTrzbaTovar, lMarzaTovar, lMarzaTovarPercento2 As Decimal

        Dim jeMarza2 As Boolean = False
        lTrzbaTovar = NastavTrzbaTovar()   'Fakturacia - Zaklad zo spotreb. koša bez DPH

        Dim popisMarzy As String = String.Empty

        If Not lZberny Then
            ' A separate goods margin is computed only for non-collective documents whose goods
            ' revenue is non-zero and differs from the base by more than 0.01. Otherwise the goods
            ' figures copy the totals.
            If (Math.Abs(lTrzbaTovar - lZaklad) > 0.01) And (lTrzbaTovar <> 0) Then
                jeMarza2 = True
                lMarzaTovar = NastavMarzaTovar()
                lMarzaTovarPercento2 = (lTrzbaTovar - Matematicke.Round2(lMarzaTovar, 2)) / 100

                If lMarzaTovarPercento2 <> 0 Then
                    If Not (lMarzaTovarPercento2 > 0 And lMarzaTovarPercento2 < 0.001) Then
                        Try
                            lProc2 = lMarzaTovar / lMarzaTovarPercento2   'vyuzitie modifikovaneho zakladu
                        Catch ex As Exception
                            lProc2 = 0
                        End Try
                    End If
                End If
            Else
                lProc2 = lProc
                lMarzaTovar = lMarza
            End If

            If Not pBLayoutControlItemMarza Is Nothing Then
                Dim textPopisu As String = " "
                If TypeOf EditObject Is tDokladVE Then
                    'OASIS-6958
                    If (CType(CType(Led, tDokladVE), tDokladFS).DL And Not CType(CType(Led, tDokladVE), tDokladFS).FA) Then
                        textPopisu = "Predpoklad marže:"
                    Else
                        textPopisu = "Marža:"
                    End If
                Else
                    textPopisu = "Predpoklad marže:"
                End If

                If Not jeLUX Then
                    Me.pBLayoutControlItemMarza.Text = textPopisu
                Else
                    Me.pBLayoutControlItemMarza.Text = " "
                    popisMarzy = textPopisu
                End If

                If jeKT30 Then
                    popisMarzy = textPopisu
                    Me.TextMarzeDokladu = popisMarzy
                End If
            End If
        End If

        Dim strPopisMarza As String = String.Empty

        If Not jeLUX Then
            strPopisMarza = "Marža celkom"
        End If

        Dim strMarzaPercento2 As String = ""

        ' A negative margin drops its percentage, so only the amount is shown.
        If lMarza < 0 Then lProc = 0
        If lMarzaTovar < 0 Then lProc2 = 0

        If Not pBLabelControlMarza Is Nothing Then
            ' A percentage of 0 or at least 1000 is shown as the amount only. For example, Zaklad
            ' 110 and Marza 100 give a divisor of 0.10 and lProc 1000. The text becomes "100.00 (?
            ' %)" and the real percentage goes to the tooltip.
            If (lProc = 0) Or (lProc >= 1000) Then
                popisMarzy += " " & lMarza.ToString("N2")
                If lMarza > 0 And lProc <> 0 Then
                    popisMarzy += " (? %)"
                End If
                If Not lProc = 0 Then
                    strMarzaPercento2 = vbCrLf & " (" & lProc.ToString("N2") + "%)"
                End If
            Else
                popisMarzy += " " & lMarza.ToString("N2") + " (" & lProc.ToString("N2") + "%)"

            End If

            If jeMarza2 Then
                strPopisMarza = strPopisMarza & "/Marža z tovaru"

                If (lProc2 = 0) Or (lProc2 >= 1000) Then
                    popisMarzy += " / " & lMarzaTovar.ToString("N2")
                    If lMarza > 0 And lProc2 <> 0 Then
                        popisMarzy += " (? %)"
                    End If
                    If Not lProc2 = 0 Then
                        ' This overwrites the tooltip percentage from the total margin, so the
                        ' goods percentage wins when both apply.
                        strMarzaPercento2 = vbCrLf & " (" & lProc2.ToString("N2") + "%)"
                    End If
                Else
                    popisMarzy += " / " & lMarzaTovar.ToString("N2") + " (" & lProc2.ToString("N2") + "%)"
                End If
            End If

            If Not jeLUX Then
                Me.pBLabelControlMarza.Text = popisMarzy
            End If

            ' Stored before the permission check, so TextMarzeDokladu keeps the margin even when
            ' the label is cleared below.
            TextMarzeDokladu = popisMarzy

            Me.pBLabelControlMarza.ToolTip = strPopisMarza & strMarzaPercento2


            If jeKT30 Then
                Me.pBLabelControlMarza.ToolTip = popisMarzy
            End If

            ' The foreground override is switched off for non-negative values so that red from an
            ' earlier call does not persist.
            If lMarza < 0 Then
                Me.pBLabelControlMarza.Appearance.ForeColor = Drawing.Color.Red
                Me.pBLabelControlMarza.Appearance.Options.UseForeColor = True
                If Not pBLayoutControlItemMarza Is Nothing Then
                    Me.pBLayoutControlItemMarza.AppearanceItemCaption.ForeColor = Drawing.Color.Red
                    Me.pBLayoutControlItemMarza.AppearanceItemCaption.Options.UseForeColor = True
                End If
            Else
                Me.pBLabelControlMarza.Appearance.Options.UseForeColor = False
                If Not pBLayoutControlItemMarza Is Nothing Then
                    Me.pBLayoutControlItemMarza.AppearanceItemCaption.Options.UseForeColor = False
                End If
            End If

            ' Users without VidietMarzu access see no margin, but the discount text below is still
            ' appended.
            If Not AplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Povoleny Then
                Me.pBLabelControlMarza.Text = ""
            End If
            'DISCOUNTS
            If Not Led Is Nothing AndAlso Not Led.ZlavySpolu = 0 Then
                ' Discounts come from Led, not EditObject. The percentage part is added only when
                ' it is non-zero.
                Me.pBLabelControlMarza.Text += "  Zľava" & ": " & Led.ZlavySpolu.ToString("N2")

                If Not Led.ZlavySpoluPercento = 0 Then
                    Me.pBLabelControlMarza.Text += " (" & Led.ZlavySpoluPercento.ToString("N2") & "%)"
                End If
            End If
            ' Returns the final label text including any discounts; without the label control the
            ' function returns an empty string.
            Return pBLabelControlMarza.Text
        End If

        Return ""
    End Function

End Class
End Namespace
