' Builds a four-page edit form for a tDnsVykaz record at runtime. It places text, date, memo,
' calculator and check editors at fixed pixel positions on the scrollable page panels, and binds
' all but the check boxes to properties of the edited object by name through the base form's
' helpers. Two groups of three check boxes stand in for the PostavenieOsoby and DruhPriznania
' enums. They are loaded from the record once, kept by handlers so a user click leaves one box
' checked per group, and written back before save and validation. Every created editor is
' collected so the whole set can be disabled for a locked record when the form is shown.
Imports DevExpress.Utils

Namespace EcoSun.Win.Fenrevel
Public Class EditDanovePriznanieDSN
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Only this constructor runs InitProperties. The parameterless one runs only
    ''' InitializeComponent, so it creates no runtime editors and reads no record.
    ''' </summary>
    Public Sub New(EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    ''' <summary>
    ''' Holds every editor the Pridaj helpers create, through NastavEditor or directly in
    ''' PridajCheck, so the Shown handler can enable or disable them as one set. Designer-placed
    ''' controls are not in it.
    ''' </summary>
    Private ReadOnly Editory As New List(Of DevExpress.XtraEditors.BaseEdit)
    ''' <summary>
    ''' True while code, not the user, changes check states. Both CheckedChanged handlers return
    ''' early on it, so programmatic changes do not re-enter NastavJedinyPriznak.
    ''' </summary>
    Private NastavujemPriznaky As Boolean
    Private CheckPostaveniePlatitel As ObneDor.Fw.Win.bCheckEdit
    Private CheckPostavenieExporter As ObneDor.Fw.Win.bCheckEdit
    Private CheckPostaveniePar11 As ObneDor.Fw.Win.bCheckEdit
    Private CheckDruhRiadne As ObneDor.Fw.Win.bCheckEdit
    Private CheckDruhOpravne As ObneDor.Fw.Win.bCheckEdit
    Private CheckDruhDodatocne As ObneDor.Fw.Win.bCheckEdit

    Private ReadOnly Property Vykaz As EcoSun.Data.tDnsVykaz
        Get
            Return EditObject
        End Get
    End Property

    Private Sub InitProperties()
        ' A new record defaults to the previous calendar month. AddMonths(-1) rolls the year back
        ' too, so in January Rok becomes last year and Mesiac becomes 12.
        If Vykaz.NovyZaznam Then
            Dim predchodzieMesiac = Date.Today.AddMonths(-1)
            Vykaz.Rok = predchodzieMesiac.Year
            Vykaz.Mesiac = predchodzieMesiac.Month
            Vykaz.PostavenieOsoby = EcoSun.Data.eDnsPostavenieOsoby.Platitel
            Vykaz.DruhPriznania = EcoSun.Data.eDnsDruhPriznania.Riadne
        End If

        ' A DatumPodania still at Date.MinValue means no filing date is set. Only a record that is
        ' neither filed nor locked gets its company and address refilled, so filed or locked
        ' records keep their stored header.
        If Not Vykaz.Zamknuty AndAlso Vykaz.DatumPodania = Date.MinValue Then
            'doplnime firmu do vykazu ak ani nie je podany ani zamknuty
            Vykaz.VyplnFirmuAdresu(False)
        End If

        ' The pages must be built before NastavPriznakyPodlaVykazu, because it writes into the
        ' check box fields that VytvorStranu1 assigns. Calling it earlier would hit unassigned
        ' fields.
        VytvorStranu1()
        VytvorStranu2()
        VytvorStranu3()
        VytvorStranu4()
        NastavPriznakyPodlaVykazu()

        InitPanels()
    End Sub

    Private Sub VytvorStranu1()
        ' The check boxes are not data-bound. Their state moves to and from the enums only through
        ' NastavPriznakyPodlaVykazu and AktualizujEnumsZCheckboxov, and all three in each group
        ' share one handler.
        Me.CheckPostaveniePlatitel = PridajCheck(XtraScrollableControlStrana1, "CheckPostaveniePlatitel", New Rectangle(32, 196, 20, 20))
        Me.CheckPostavenieExporter = PridajCheck(XtraScrollableControlStrana1, "CheckPostavenieExporter", New Rectangle(122, 196, 20, 20))
        Me.CheckPostaveniePar11 = PridajCheck(XtraScrollableControlStrana1, "CheckPostaveniePar11", New Rectangle(32, 211, 20, 20))
        AddHandler Me.CheckPostaveniePlatitel.CheckedChanged, AddressOf Postavenie_CheckedChanged
        AddHandler Me.CheckPostavenieExporter.CheckedChanged, AddressOf Postavenie_CheckedChanged
        AddHandler Me.CheckPostaveniePar11.CheckedChanged, AddressOf Postavenie_CheckedChanged

        Me.CheckDruhRiadne = PridajCheck(XtraScrollableControlStrana1, "CheckDruhRiadne", New Rectangle(257, 160, 20, 20))
        Me.CheckDruhOpravne = PridajCheck(XtraScrollableControlStrana1, "CheckDruhOpravne", New Rectangle(257, 176, 20, 20))
        Me.CheckDruhDodatocne = PridajCheck(XtraScrollableControlStrana1, "CheckDruhDodatocne", New Rectangle(257, 191, 20, 20))
        AddHandler Me.CheckDruhRiadne.CheckedChanged, AddressOf DruhPriznania_CheckedChanged
        AddHandler Me.CheckDruhOpravne.CheckedChanged, AddressOf DruhPriznania_CheckedChanged
        AddHandler Me.CheckDruhDodatocne.CheckedChanged, AddressOf DruhPriznania_CheckedChanged

        PridajText(XtraScrollableControlStrana1, "EditDic", "Dic", New Rectangle(29, 161, 149, 22), HorzAlignment.Near)
        PridajDatum(XtraScrollableControlStrana1, "EditDatumDodatocnehoPriznania", "DatumDodatocnehoPriznania", New Rectangle(325, 187, 136, 22))
        PridajText(XtraScrollableControlStrana1, "EditMesiac", "Mesiac", New Rectangle(463, 182, 35, 22), HorzAlignment.Center)
        PridajText(XtraScrollableControlStrana1, "EditRok", "Rok", New Rectangle(504, 182, 62, 22), HorzAlignment.Center)
        PridajText(XtraScrollableControlStrana1, "EditObchodneMeno1", "ObchodneMenoRiadok1", New Rectangle(29, 268, 538, 22), HorzAlignment.Near)
        PridajText(XtraScrollableControlStrana1, "EditObchodneMeno2", "ObchodneMenoRiadok2", New Rectangle(29, 292, 538, 22), HorzAlignment.Near)
        PridajText(XtraScrollableControlStrana1, "EditObchodneMeno3", "ObchodneMenoRiadok3", New Rectangle(29, 316, 538, 22), HorzAlignment.Near)
        PridajText(XtraScrollableControlStrana1, "EditSidloUlica", "SidloUlica", New Rectangle(29, 365, 408, 22), HorzAlignment.Near)
        PridajText(XtraScrollableControlStrana1, "EditSidloCislo", "SidloSupisneOrientacneCislo", New Rectangle(446, 365, 120, 22), HorzAlignment.Near)
        PridajText(XtraScrollableControlStrana1, "EditSidloPsc", "SidloPsc", New Rectangle(29, 401, 77, 22), HorzAlignment.Near)
        PridajText(XtraScrollableControlStrana1, "EditSidloObec", "SidloObec", New Rectangle(115, 401, 451, 22), HorzAlignment.Near)
        PridajText(XtraScrollableControlStrana1, "EditSidloTelefon", "SidloTelefon", New Rectangle(29, 437, 191, 22), HorzAlignment.Near)
        PridajText(XtraScrollableControlStrana1, "EditSidloEmail", "SidloEmail", New Rectangle(234, 437, 330, 22), HorzAlignment.Near)
        PridajText(XtraScrollableControlStrana1, "EditOpravnenaOsoba", "OpravnenaOsobaMenoPriezvisko", New Rectangle(29, 476, 538, 22), HorzAlignment.Near)
        PridajText(XtraScrollableControlStrana1, "EditOpravnenaOsobaTelefon", "OpravnenaOsobaTelefon", New Rectangle(29, 511, 191, 22), HorzAlignment.Near)
        PridajText(XtraScrollableControlStrana1, "EditOpravnenaOsobaEmail", "OpravnenaOsobaEmail", New Rectangle(234, 511, 330, 22), HorzAlignment.Near)
        PridajMemo(XtraScrollableControlStrana1, "EditPoznamky", "Poznamky", New Rectangle(32, 552, 532, 120))
        PridajDatum(XtraScrollableControlStrana1, "EditDatumVyhlasenia", "DatumVyhlasenia", New Rectangle(295, 683, 136, 22))
    End Sub

    Private Sub VytvorStranu2()
        ' Pages 2 to 4 repeat the Dic field read-only, bound to the same Dic property that page 1
        ' edits.
        PridajText(XtraScrollableControlStrana2, "EditDicStrana2", "Dic", New Rectangle(220, 27, 148, 22), HorzAlignment.Near, True)
        ' Holds the top pixel offsets of the sixteen rows. Row numbering comes from riadokX, which
        ' starts at 0 and is incremented before use, giving R01 to R16. Each row gets a quantity
        ' and a tax editor, for example bound to R01Mnozstvo and R01Dan.
        Dim vyskyZeila As Integer() = {112, 172, 197, 222, 295, 320, 345, 370, 416, 477, 502, 527, 599, 624, 649, 674}
        Dim riadokX As Integer
        For i As Integer = 0 To vyskyZeila.Length - 1
            riadokX += 1
            ' The "00" format with invariant culture pads to two digits, so 1 becomes "R01" and 16
            ' becomes "R16". This matches the property names the binding looks up.
            Dim jadroRiadka As String = "R" & riadokX.ToString("00", Globalization.CultureInfo.InvariantCulture)
            PridajCalc(XtraScrollableControlStrana2, "Edit" & jadroRiadka & "Mnozstvo", jadroRiadka & "Mnozstvo", New Rectangle(211, vyskyZeila(i), 186, 22))
            PridajCalc(XtraScrollableControlStrana2, "Edit" & jadroRiadka & "Dan", jadroRiadka & "Dan", New Rectangle(397, vyskyZeila(i), 171, 22))
        Next

        ' The row 17 total sits below the loop's rows and has only a Dan column, so it is added
        ' separately.
        PridajCalc(XtraScrollableControlStrana2, "EditR17DanSpolu", "R17DanSpolu", New Rectangle(397, 701, 171, 22))

    End Sub

    Private Sub VytvorStranu3()
        PridajText(XtraScrollableControlStrana3, "EditDicStrana3", "Dic", New Rectangle(220, 27, 148, 22), HorzAlignment.Near, True)

        Dim vyskyZeila As Integer() = {83, 144, 169, 195, 249, 274, 299, 324}
        ' Starting at 17 makes the first increment yield R18, so the eight offsets map to R18 to
        ' R25. The editor names end in Zaklad and Dan, but they bind to the RozdielZakladuAOpravy
        ' and RozdielDaneAOpravy properties.
        Dim riadokX As Integer = 17
        For i As Integer = 0 To vyskyZeila.Length - 1
            riadokX += 1
            Dim jadroRiadka As String = "R" & riadokX.ToString("00", Globalization.CultureInfo.InvariantCulture)
            PridajCalc(XtraScrollableControlStrana3, "Edit" & jadroRiadka & "Zaklad", jadroRiadka & "RozdielZakladuAOpravy", New Rectangle(226, vyskyZeila(i), 171, 22))
            PridajCalc(XtraScrollableControlStrana3, "Edit" & jadroRiadka & "Dan", jadroRiadka & "RozdielDaneAOpravy", New Rectangle(411, vyskyZeila(i), 157, 22))
        Next

        ' R26 and R27 have only the right-hand column, so they are placed outside the loop.
        PridajCalc(XtraScrollableControlStrana3, "EditR26DanNaUhradu", "R26DanNaUhradu", New Rectangle(411, 351, 157, 22))
        PridajCalc(XtraScrollableControlStrana3, "EditR27RozdielDane", "R27RozdielDane", New Rectangle(411, 383, 157, 22))
    End Sub

    Private Sub VytvorStranu4()
        PridajText(XtraScrollableControlStrana4, "EditDicStrana4", "Dic", New Rectangle(220, 27, 148, 22), HorzAlignment.Near, True)
    End Sub

    ''' <summary>
    ''' Creates a text editor at the given bounds, applies the shared styling and registration, and
    ''' adds it to the page. BringToFront puts it on top of the z-order so it draws over controls
    ''' added to the page earlier. It is then bound to propertyName, which must name a property of
    ''' the edited object.
    ''' </summary>
    Private Function PridajText(rodic As Control, nazov As String, propertyName As String, rozmery As Rectangle, Optional zarovnanie As HorzAlignment = HorzAlignment.Near, Optional ibaNaCitanie As Boolean = False) As ObneDor.Fw.Win.bTextEdit
        Dim editor As New ObneDor.Fw.Win.bTextEdit
        With editor
            .Name = nazov
            .Location = rozmery.Location
            .Size = rozmery.Size
            .MenuManager = BarManagerEdit
        End With
        With editor.Properties
            .Appearance.TextOptions.HAlignment = zarovnanie
            .ReadOnly = ibaNaCitanie
        End With
        NastavEditor(editor)
        rodic.Controls.Add(editor)
        editor.BringToFront()
        MyBase.BindXpoTextEdit(editor, propertyName)
        Return editor
    End Function

    ''' <summary>
    ''' Date editors use the Vista calendar popup with VistaDisplayMode turned off, and they are
    ''' bound through the date-specific helper rather than the text one.
    ''' </summary>
    Private Function PridajDatum(rodic As Control, nazov As String, propertyName As String, rozmery As Rectangle) As ObneDor.Fw.Win.bDateEdit
        Dim editor As New ObneDor.Fw.Win.bDateEdit
        With editor
            .Name = nazov
            .Location = rozmery.Location
            .Size = rozmery.Size
            .MenuManager = BarManagerEdit
        End With
        With editor.Properties
            .CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
            .VistaDisplayMode = DefaultBoolean.False
        End With
        NastavEditor(editor)
        rodic.Controls.Add(editor)
        editor.BringToFront()
        MyBase.BindXpoDateEdit(editor, propertyName)
        Return editor
    End Function

    ''' <summary>
    ''' Memo editors have no extra settings and bind through the same text helper as plain text
    ''' fields.
    ''' </summary>
    Private Function PridajMemo(rodic As Control, nazov As String, propertyName As String, rozmery As Rectangle) As ObneDor.Fw.Win.bMemoEdit
        Dim editor As New ObneDor.Fw.Win.bMemoEdit
        With editor
            .Name = nazov
            .Location = rozmery.Location
            .Size = rozmery.Size
            .MenuManager = BarManagerEdit
        End With
        NastavEditor(editor)
        rodic.Controls.Add(editor)
        editor.BringToFront()
        MyBase.BindXpoTextEdit(editor, propertyName)
        Return editor
    End Function

    ''' <summary>
    ''' Calculator editors are right-aligned. The format "###0.00" shows two decimals and no group
    ''' separator, so 1234.5 appears as 1234.50, with the current culture's decimal sign.
    ''' </summary>
    Private Function PridajCalc(rodic As Control, nazov As String, propertyName As String, rozmery As Rectangle) As ObneDor.Fw.Win.bCalcEdit
        Dim editor As New ObneDor.Fw.Win.bCalcEdit
        With editor
            .Name = nazov
            .Location = rozmery.Location
            .Size = rozmery.Size
            .MenuManager = BarManagerEdit
        End With
        editor.Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Far
        editor.SetFormat("###0.00")
        NastavEditor(editor)
        rodic.Controls.Add(editor)
        editor.BringToFront()
        MyBase.BindXpoTextEdit(editor, propertyName)
        Return editor
    End Function

    ''' <summary>
    ''' Check boxes skip NastavEditor, so they keep their borderless look and default font, and they
    ''' are added to Editory here directly. They receive no data binding.
    ''' </summary>
    Private Function PridajCheck(rodic As Control, nazov As String, rozmery As Rectangle) As ObneDor.Fw.Win.bCheckEdit
        Dim editor As New ObneDor.Fw.Win.bCheckEdit
        With editor
            .Name = nazov
            .Location = rozmery.Location
            .Size = rozmery.Size
            .MenuManager = BarManagerEdit
        End With
        editor.Properties.Caption = String.Empty
        editor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        rodic.Controls.Add(editor)
        editor.BringToFront()
        Editory.Add(editor)
        Return editor
    End Function

    ''' <summary>
    ''' Applies the shared border, white background and font to a bound editor and registers it in
    ''' Editory.
    ''' </summary>
    Private Sub NastavEditor(editor As DevExpress.XtraEditors.BaseEdit)
        editor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        editor.Properties.Appearance.BackColor = Color.White
        editor.Properties.Appearance.Options.UseBackColor = True
        editor.Font = New Font("Segoe UI", 8.25!, FontStyle.Regular, GraphicsUnit.Point)
        Editory.Add(editor)
    End Sub

#Region "Postavenie/Druh priznania"

    ''' <summary>
    ''' Sets each check box from the stored enums. The flag is raised in Try/Finally so the handlers
    ''' ignore these changes and the flag is cleared even if an access throws. A Neurcene value
    ''' leaves all three boxes of its group unchecked.
    ''' </summary>
    Private Sub NastavPriznakyPodlaVykazu()
        Me.NastavujemPriznaky = True
        Try
            Me.CheckPostaveniePlatitel.Checked = Vykaz.PostavenieOsoby = EcoSun.Data.eDnsPostavenieOsoby.Platitel
            Me.CheckPostavenieExporter.Checked = Vykaz.PostavenieOsoby = EcoSun.Data.eDnsPostavenieOsoby.Exporter
            Me.CheckPostaveniePar11.Checked = Vykaz.PostavenieOsoby = EcoSun.Data.eDnsPostavenieOsoby.OsobaPodlaPar11

            Me.CheckDruhRiadne.Checked = Vykaz.DruhPriznania = EcoSun.Data.eDnsDruhPriznania.Riadne
            Me.CheckDruhOpravne.Checked = Vykaz.DruhPriznania = EcoSun.Data.eDnsDruhPriznania.Opravne
            Me.CheckDruhDodatocne.Checked = Vykaz.DruhPriznania = EcoSun.Data.eDnsDruhPriznania.Dodatocne
        Finally
            Me.NastavujemPriznaky = False
        End Try
    End Sub

    Private Sub Postavenie_CheckedChanged(sender As Object, e As EventArgs)
        If Me.NastavujemPriznaky Then Return
        NastavJedinyPriznak(DirectCast(sender, ObneDor.Fw.Win.bCheckEdit), Me.CheckPostaveniePlatitel, Me.CheckPostavenieExporter, Me.CheckPostaveniePar11)
    End Sub

    Private Sub DruhPriznania_CheckedChanged(sender As Object, e As EventArgs)
        If Me.NastavujemPriznaky Then Return
        NastavJedinyPriznak(DirectCast(sender, ObneDor.Fw.Win.bCheckEdit), Me.CheckDruhRiadne, Me.CheckDruhOpravne, Me.CheckDruhDodatocne)
    End Sub

    ''' <summary>
    ''' Makes a group behave like radio buttons. If Platitel is checked and the user checks
    ''' Exporter, Platitel and Par11 are cleared. If the user unchecks the only checked box, none
    ''' remain, so it is checked again. The flag stops these nested Checked changes from re-entering
    ''' through the handlers.
    ''' </summary>
    Private Sub NastavJedinyPriznak(zmeneny As ObneDor.Fw.Win.bCheckEdit, ParamArray priznaky() As ObneDor.Fw.Win.bCheckEdit)
        Me.NastavujemPriznaky = True
        Try
            If zmeneny.Checked Then
                ' odškrtni ostatné priznaky z rovnakej skupiny
                For Each [like] In priznaky
                    If [like] Is zmeneny Then Continue For
                    [like].Checked = False
                Next
            Else
                ' nesmie byť vybraná menej ako jedna položka
                If Not priznaky.Any(Function(priznak) priznak.Checked) Then zmeneny.Checked = True
            End If
        Finally
            Me.NastavujemPriznaky = False
        End Try
    End Sub

    ''' <summary>
    ''' The If order decides precedence. Normally at most one box per group is checked, but if none
    ''' is, the enum becomes Neurcene.
    ''' </summary>
    Private Sub AktualizujEnumsZCheckboxov()
        If Me.CheckPostaveniePlatitel.Checked Then
            Vykaz.PostavenieOsoby = EcoSun.Data.eDnsPostavenieOsoby.Platitel
        ElseIf Me.CheckPostavenieExporter.Checked Then
            Vykaz.PostavenieOsoby = EcoSun.Data.eDnsPostavenieOsoby.Exporter
        ElseIf Me.CheckPostaveniePar11.Checked Then
            Vykaz.PostavenieOsoby = EcoSun.Data.eDnsPostavenieOsoby.OsobaPodlaPar11
        Else
            Vykaz.PostavenieOsoby = EcoSun.Data.eDnsPostavenieOsoby.Neurcene
        End If

        If Me.CheckDruhRiadne.Checked Then
            Vykaz.DruhPriznania = EcoSun.Data.eDnsDruhPriznania.Riadne
        ElseIf Me.CheckDruhOpravne.Checked Then
            Vykaz.DruhPriznania = EcoSun.Data.eDnsDruhPriznania.Opravne
        ElseIf Me.CheckDruhDodatocne.Checked Then
            Vykaz.DruhPriznania = EcoSun.Data.eDnsDruhPriznania.Dodatocne
        Else
            Vykaz.DruhPriznania = EcoSun.Data.eDnsDruhPriznania.Neurcene
        End If
    End Sub

    ''' <summary>
    ''' EndCurrentEdit pushes a value still pending in the focused bound editor into the object
    ''' before the enums are written back, so the save sees the latest input.
    ''' </summary>
    Private Sub EditDanovePriznanieDSN_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        BindingContext(EditCollection).EndCurrentEdit()
        AktualizujEnumsZCheckboxov()
    End Sub

    ''' <summary>
    ''' Runs once the form is shown. A locked record disables every editor in Editory, and an
    ''' unlocked one enables them.
    ''' </summary>
    Private Sub EditDanovePriznanieDSN_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        For Each editor In Editory
            editor.Enabled = Not Vykaz.Zamknuty
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Repeats the commit and enum write-back so the mandatory-field check reads current input. A
    ''' non-empty message from DajSpravuPovinnychUdajov is shown as a warning and fails validation
    ''' without calling the base checks. Only an empty or null message passes on to
    ''' MyBase.ValidaciaDat.
    ''' </summary>
    Protected Overrides Function ValidaciaDat(Optional Tabulky() As Type = Nothing) As Boolean
        BindingContext(EditCollection).EndCurrentEdit()
        AktualizujEnumsZCheckboxov()

        Dim Sprava As String = EcoSun.Data.DnsVykazXml.DajSpravuPovinnychUdajov(Vykaz)

        If Not String.IsNullOrEmpty(Sprava) Then
            Fw.Win.Info.Vystraha(Sprava)
            Return False
        End If

        Return MyBase.ValidaciaDat(Tabulky)
    End Function

End Class
End Namespace
