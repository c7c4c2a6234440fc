' Builds an editing form for a tDanovePriznanieVykaz object, connecting DevExpress editors on each
' page of the form to the object's properties through the base-class binding helpers. Only the
' constructor that takes EditDetailParametre wires anything up: it clears the shared dtObdobia and
' napocet fields, creates the controls, then calls InitProperties. InitProperties binds the
' description and XML path fields and runs the per-page binding methods in page order. It then
' sets the overpayment checkboxes by hand from the object's state, and calls InitPanels last.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Pu

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2024
    Inherits ObneDor.Fw.Win._frmEditDetail

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Gives a typed view of the base-class EditObject, so NameOf expressions and property reads in
    ''' this form can name members of tDanovePriznanieVykaz directly.
    ''' </summary>
    Public ReadOnly Property EditObjectDP As tDanovePriznanieVykaz
        Get
            Return Me.EditObject
        End Get
    End Property

    ''' <summary>
    ''' Resets the same fields as the other constructor but never calls InitProperties, so a form
    ''' built this way has no data bindings or defaults.
    ''' </summary>
    Public Sub New()
        dtObdobia = Nothing
        napocet = False

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The base constructor gets the parameters first, so EditObject is ready before InitProperties
    ''' reads and writes it. InitializeComponent must run before InitProperties, because the binding
    ''' calls need the editor controls to already exist.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        dtObdobia = Nothing
        napocet = False

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        InitProperties()

    End Sub

    Private Sub InitProperties()
        ' Tu je priestor pre nastavenie editovanych objektov.
        ' Objekt tDanovePriznanieVykaz je pripraveny v properte EditObject, ktory je odvodeny od _frmEditMaster alebo _frmEditDetail.
        Me.ErrorProviderDisabled = True

        Me.BindXpoTextEdit(BTextEditPopis, NameOf(EditObjectDP.Popis))
        Me.BindXpoTextEdit(ButtonEditCestaNaUlozenieXML, NameOf(EditObjectDP.CestaNaUlozenieXML))
        ' Pages are bound in order from 1 to 17. Page 1 also fills in default period dates on the
        ' edited object, so opening the form can change those stored values.
        DPPOstrana01()
        DPPOstrana02()
        DPPOstrana03()
        DPPOstrana04()
        DPPOstrana05()
        DPPOstrana06()
        DPPOstrana07()
        DPPOstrana08()
        DPPOstrana09()
        DPPOstrana10()
        DPPOstrana11()
        DPPOstrana12()
        DPPOstrana13()
        DPPOstrana14()
        DPPOstrana15()
        DPPOstrana16()
        DPPOstrana17()

        ' The overpayment checkboxes are not data-bound, so their state is copied from the object
        ' here. The two payment-method boxes are kept mutually exclusive. Any S13sposobPlatby
        ' other than Poštovou_poukážkou is shown as the account option.
        If EditObjectDP.VratitPreplatok = True Then
            BChs13ziadamPreplatok.Checked = True
            If EditObjectDP.S13sposobPlatby = eDppoSposobPlatby.Poštovou_poukážkou Then
                BChs13ziadamPoukazkou.Checked = True
                BChs13ziadamUcet.Checked = False
            Else
                BChs13ziadamPoukazkou.Checked = False
                BChs13ziadamUcet.Checked = True
            End If
            ' When a refund is requested but no date is stored yet, the date defaults to the
            ' current moment.
            If EditObjectDP.S13datumPreplatok.IsEmpty = True Then EditObjectDP.S13datumPreplatok = Date.Now
        Else
            BChs13ziadamPreplatok.Checked = False
            BChs13ziadamPoukazkou.Checked = False
            BChs13ziadamUcet.Checked = False
            ' When no refund is requested, any stored overpayment date is overwritten with
            ' Date.MinValue every time the form opens.
            EditObjectDP.S13datumPreplatok = Date.MinValue
        End If
        ' Runs after all bindings and checkbox states are in place, so InitPanels sees the
        ' object's current values.
        InitPanels()
    End Sub

    Private Sub DPPOstrana01()
        ' NameOf on tDanovePriznanieVykazBase yields only the property name string, so it binds to
        ' the same property as a NameOf through EditObjectDP would.
        Me.BindXpoDateEdit(BDateEditDatumDpOd, NameOf(tDanovePriznanieVykazBase.DatumPriznaniaOd))
        Me.BindXpoDateEdit(BDateEditDatumDpDo, NameOf(tDanovePriznanieVykazBase.DatumPriznaniaDo))

        ' CType on a reference type throws InvalidCastException if AplikaciaData is not an
        ' AplikaciaDataEcosun. The year comes back as a string and is joined to fixed day-month
        ' text below.
        Dim RokDP As String = CType(AplikaciaData, AplikaciaDataEcosun).Rok()
        ' Only empty dates are filled in, so a period the user already saved is kept. If Rok
        ' returns "2024", the start becomes "01.01.2024" and the end "31.12.2024", with the string
        ' converted implicitly to the property's type.
        If (EditObjectDP.DatumPriznaniaOd.IsEmpty = True) Then EditObjectDP.DatumPriznaniaOd = "01.01." & RokDP
        If (EditObjectDP.DatumPriznaniaDo.IsEmpty = True) Then EditObjectDP.DatumPriznaniaDo = "31.12." & RokDP

        Me.BindXpoTextEdit(BTextEditB01DIC, NameOf(EditObjectDP.S01r01DIC))
        Me.BindXpoTextEdit(BTextEdit02ico, NameOf(EditObjectDP.S01r02ICO))
        Me.BindXpoTextEdit(BTextEdit03forma1, NameOf(EditObjectDP.S01r03PravnaForma1))
        Me.BindXpoTextEdit(BTextEdit03forma2, NameOf(EditObjectDP.S01r03PravnaForma2))
        Me.BindXpoTextEdit(BTextEdit04sknace, NameOf(EditObjectDP.S01r04SkNaceStr))
        Me.BindXpoTextEdit(BTs01r04cinnost, NameOf(EditObjectDP.S01r04HlavnaCinnost))
        Me.BindXpoTextEdit(BTs01r05obchodneMeno, NameOf(EditObjectDP.S01r05ObchodneMeno))
        Me.BindXpoTextEdit(BTs01r06ulica, NameOf(EditObjectDP.S01r06UlicaDanovnika))
        Me.BindXpoTextEdit(BTs01R07supis, NameOf(EditObjectDP.S01r07SupisneCislo))
        Me.BindXpoTextEdit(BTs01R08psc, NameOf(EditObjectDP.S01r08psc))
        Me.BindXpoTextEdit(BTs01r09obec, NameOf(EditObjectDP.S01r09obecDanovnika))
        Me.BindXpoTextEdit(BTs01r10stat, NameOf(EditObjectDP.S01r10stat))
        Me.BindXpoTextEdit(BTs01r11telefon, NameOf(EditObjectDP.S01r11telefon))
        Me.BindXpoTextEdit(BTs01r12email, NameOf(EditObjectDP.S01r12email))
        ' These checkboxes are bound to boolean flags on the object. Unlike the overpayment boxes,
        ' their state needs no manual copying.
        Me.BindXpoCheckEdit(BChs01_uplatnujemPar17, NameOf(EditObjectDP.S01_uplatnujemPar17))
        Me.BindXpoCheckEdit(BChs01_ukoncujemPar17, NameOf(EditObjectDP.S01_ukoncujemUplatPar17))
        Me.BindXpoCheckEdit(BChs01_obmedzenie, NameOf(EditObjectDP.S01_obmedzenie))
        Me.BindXpoCheckEdit(BChs01_zapocitanieLicencie, NameOf(EditObjectDP.S01_zapocitaniePar46))
        Me.BindXpoCheckEdit(BChs01_prepojenie, NameOf(EditObjectDP.S01_prepojenie))

        Me.BindXpoCheckEdit(BChs01_somPlatitel, NameOf(EditObjectDP.S01_somPlatitel))
        Me.BindXpoCheckEdit(BChs01_polLicencie, NameOf(EditObjectDP.S01_polLicencie))
        Me.BindXpoCheckEdit(BChs01_uplatOslobodenia, NameOf(EditObjectDP.S01_uplatOslobodenie))
        Me.BindXpoCheckEdit(BChs01_obrat500tis, NameOf(EditObjectDP.S01_rocnyObrat))
        Me.BindXpoCheckEdit(BChs01_polMinDan, NameOf(EditObjectDP.S01_polMinDan))
        Me.BindXpoCheckEdit(BChs01_neplatitMinDan, NameOf(EditObjectDP.S01_neplatenieMinDan))
        Me.BindXpoCheckEdit(BChs01_zapocitanieMinDan, NameOf(EditObjectDP.S01_zapocitanieMinDan))
        Me.BindXpoTextEdit(BTs01r13ulica, NameOf(EditObjectDP.S01r13UlicaPrevadzky))
        Me.BindXpoTextEdit(BTs01R14supis, NameOf(EditObjectDP.S01r14supisneCislo))
        Me.BindXpoTextEdit(BTs01r15psc, NameOf(EditObjectDP.S01r15psc))
        Me.BindXpoTextEdit(BTs01R16obec, NameOf(EditObjectDP.S01r16obec))

        ' The count is edited through a text editor with a mask of "###0.00". That mask has two
        ' decimals and no digit groups, unlike the grouped mask used on the amount rows.
        Me.BindXpoTextEdit(BCs01R17pocet, NameOf(EditObjectDP.S01r17pocetPrevadzkarni))
        BCs01R17pocet.SetFormat("###0.00")
    End Sub

    ''' <summary>
    ''' Binds the editors on page 2. Its own DIC editor is bound to the same S01r01DIC property as
    ''' page 1 and page 3, so all three editors show one stored value.
    ''' </summary>
    Private Sub DPPOstrana02()
        Me.BindXpoTextEdit(BTs02dic, NameOf(EditObjectDP.S01r01DIC))
        ' Each amount row is bound and then given the same grouped two-decimal mask. A new row
        ' added here needs both calls.
        Me.BindXpoTextEdit(BCS02r100, NameOf(EditObjectDP.S02r100))
        BCS02r100.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs02r110, NameOf(EditObjectDP.S02r110))
        BCs02r110.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs02r130, NameOf(EditObjectDP.S02r130))
        BCs02r130.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs02r140, NameOf(EditObjectDP.S02r140))
        BCs02r140.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs02r150, NameOf(EditObjectDP.S02r150))
        BCs02r150.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs02r170, NameOf(EditObjectDP.S02r170))
        BCs02r170.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs02r180, NameOf(EditObjectDP.S02r180))
        BCs02r180.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs02r200, NameOf(EditObjectDP.S02r200))
        BCs02r200.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs02r210, NameOf(EditObjectDP.S02r210))
        BCs02r210.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs02r220, NameOf(EditObjectDP.S02r220))
        BCs02r220.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs02r230, NameOf(EditObjectDP.S02r230))
        BCs02r230.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs02r240, NameOf(EditObjectDP.S02r240))
        BCs02r240.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs02r250, NameOf(EditObjectDP.S02r250))
        BCs02r250.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs02r260, NameOf(EditObjectDP.S02r260))
        BCs02r260.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs02r270, NameOf(EditObjectDP.S02r270))
        BCs02r270.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs02r280, NameOf(EditObjectDP.S02r280))
        BCs02r280.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs02r290, NameOf(EditObjectDP.S02r290))
        BCs02r290.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs02r300, NameOf(EditObjectDP.S02r300))
        BCs02r300.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs02r301, NameOf(EditObjectDP.S02r301))
        BCs02r301.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs02r302, NameOf(EditObjectDP.S02r302))
        BCs02r302.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs02r303, NameOf(EditObjectDP.S02r303))
        BCs02r303.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs02r304, NameOf(EditObjectDP.S02r304))
        BCs02r304.SetFormat("## ### ### ##0.00")
    End Sub

    ''' <summary>
    ''' Binds the editors on page 3 in the same way as page 2, starting with another editor for the
    ''' shared S01r01DIC property.
    ''' </summary>
    Private Sub DPPOstrana03()
        Me.BindXpoTextEdit(BTs03dic, NameOf(EditObjectDP.S01r01DIC))
        Me.BindXpoTextEdit(BCs03r305, NameOf(EditObjectDP.S03r305))
        BCs03r305.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs03r306, NameOf(EditObjectDP.S03r306))
        BCs03r306.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs03r307, NameOf(EditObjectDP.S03r307))
        BCs03r307.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs03r308, NameOf(EditObjectDP.S03r308))
        BCs03r308.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs03r310, NameOf(EditObjectDP.S03r310))
        BCs03r310.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs03r320, NameOf(EditObjectDP.S03r320))
        BCs03r320.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs03r330, NameOf(EditObjectDP.S03r330))
        BCs03r330.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs03r400, NameOf(EditObjectDP.S03r400))
        BCs03r400.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs03r410, NameOf(EditObjectDP.S03r410))
        BCs03r410.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs03r500, NameOf(EditObjectDP.S03r500))
        BCs03r500.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs03r501, NameOf(EditObjectDP.S03r501))
        BCs03r501.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs03r502, NameOf(EditObjectDP.S03r502))
        BCs03r502.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs03r510, NameOf(EditObjectDP.S03r510))
        BCs03r510.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs03r550, NameOf(EditObjectDP.S03r550))
        ' Row 550 uses "#0", a whole number with no decimals and no grouping, unlike the amount
        ' rows around it.
        BCs03r550.SetFormat("#0")
        Me.BindXpoTextEdit(BCs03r560, NameOf(EditObjectDP.S03r560))
        BCs03r560.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs03r600, NameOf(EditObjectDP.S03r600))
        BCs03r600.SetFormat("## ### ### ##0.00")

        ' Row 610 has two editors: a free-text field and a separate numeric amount, bound to
        ' different properties.
        Me.BindXpoTextEdit(BTs03r610text, NameOf(EditObjectDP.S03r610ulavaNaDani))
        Me.BindXpoTextEdit(BCs03r610, NameOf(EditObjectDP.S03r610))
        BCs03r610.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs03r700, NameOf(EditObjectDP.S03r700))
        BCs03r700.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs03r710, NameOf(EditObjectDP.S03r710))
        BCs03r710.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs03r800, NameOf(EditObjectDP.S03r800))
        BCs03r800.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs03r900, NameOf(EditObjectDP.S03r900))
        ' Row 900 is shown as a whole number with "# ##0", with no decimal places.
        BCs03r900.SetFormat("# ##0")
        Me.BindXpoTextEdit(BCs03r910, NameOf(EditObjectDP.S03r910))
        BCs03r910.SetFormat("## ### ### ##0.00")
        Me.BindXpoTextEdit(BCs03r920, NameOf(EditObjectDP.S03r920))
        BCs03r920.SetFormat("## ### ### ##0.00")
        ' Row 1000 is the last binding on page 3 and uses the grouped two-decimal mask like the
        ' other amount rows.
        Me.BindXpoTextEdit(BCs03r1000, NameOf(EditObjectDP.S03r1000))
        BCs03r1000.SetFormat("## ### ### ##0.00")
    End Sub

End Class
End Namespace
