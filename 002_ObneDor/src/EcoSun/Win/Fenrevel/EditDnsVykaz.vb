' Edit form for one tDnsVykaz record. The layout container is built first, then one labelled,
' data-bound editor is appended per property in a fixed top-to-bottom order. New records get
' default period, return type and person status before the editors are bound, so the editors show
' those defaults. Saving is gated by a period and selection check that runs before the base form's
' own validation.
Imports ObneDor.Fw.Win.bLayoutControl
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class EditDnsVykaz
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Private LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup

    Public Sub New()
        InicializujRozlozenie()
    End Sub

    ''' <summary>
    ''' The order matters here: InicializujRozlozenie must create BLayoutControl1 and
    ''' LayoutControlGroup1 before BindXpo, because every editor is added into them. The
    ''' parameterless constructor builds only the empty layout and adds no editors.
    ''' </summary>
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        InicializujRozlozenie()
        BindXpo()
    End Sub

    ''' <summary>
    ''' Returns the base form's edited object as tDnsVykaz. All defaults and checks in this form
    ''' read and write the record through it.
    ''' </summary>
    Private ReadOnly Property Vykaz As tDnsVykaz
        Get
            Return EditObject
        End Get
    End Property

    Private Sub InicializujRozlozenie()
        Me.Text = "Daňové priznanie DSN - hlavička"
        Me.Size = New Drawing.Size(850, 720)

        With Me
            .BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl With {
                .Name = "BLayoutControl1",
                .Dock = DockStyle.Fill,
                .AutoScroll = True
            }

            .LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup With {
                .Name = "LayoutControlGroup1",
                .GroupBordersVisible = False
            }

            .BLayoutControl1.Root = .LayoutControlGroup1

            .Controls.Add(.BLayoutControl1)
            ' Moving the layout to child index 0 puts it at the front of the z-order. With Dock
            ' Fill it is then docked last, so it takes only the space left by the base form's
            ' other docked controls.
            .Controls.SetChildIndex(.BLayoutControl1, 0)
        End With
    End Sub

    ''' <summary>
    ''' nazov must be a tDnsVykaz property name, because the callers also use it as the binding
    ''' path. InsertType.Bottom appends each item below the previous one, so the screen order
    ''' follows the call order.
    ''' </summary>
    Private Sub PridajPolozku(ByVal nazov As String, ByVal editor As Control)
        editor.Name = "Edit" & nazov

        Dim ItemText = BLayoutControl1.AddItem(nazov, editor, LayoutControlGroup1, DevExpress.XtraLayout.Utils.InsertType.Bottom)
        ItemText.Name = "Lay" & nazov
        ItemText.Text = AplikaciaData.GetDisplayName(GetType(tDnsVykaz), nazov)
    End Sub

    Private Sub PridajText(ByVal nazov As String)
        Dim EditControl = New ObneDor.Fw.Win.bTextEdit

        PridajPolozku(nazov, EditControl)
        BindXpoTextEdit(EditControl, nazov)
    End Sub

    Private Sub PridajPoznamky()
        Dim EditControl = New ObneDor.Fw.Win.bMemoEdit

        PridajPolozku("Poznamky", EditControl)
        BindXpoTextEdit(EditControl, "Poznamky")

        ' Gives the notes memo a minimum height of 80 so several lines stay visible. This must
        ' come after PridajPolozku, because GetItemByControl needs the layout item to exist.
        BLayoutControl1.GetItemByControl(EditControl).MinSize = New Drawing.Size(100, 80)
    End Sub

    Private Sub PridajDatum(ByVal nazov As String)
        Dim EditControl = New ObneDor.Fw.Win.bDateEdit

        PridajPolozku(nazov, EditControl)
        BindXpoDateEdit(EditControl, nazov)
    End Sub

    Private Sub PridajVysledok(ByVal nazov As String)
        Dim EditControl = New ObneDor.Fw.Win.bCalcEdit
        ' Computed row values are shown for reading only.
        EditControl.Properties.ReadOnly = True

        PridajPolozku(nazov, EditControl)
        BindXpoTextEdit(EditControl, nazov)
    End Sub

    Private Sub PridajEnum(ByVal nazov As String, ByVal typ As Type)
        Dim EditControl = New ObneDor.Fw.Win.bImageComboBoxEdit

        PridajPolozku(nazov, EditControl)
        BindImageComboBoxEditEnum(EditControl, typ, nazov, False)
    End Sub

    Private Sub BindXpo()
        With Vykaz
            ' Defaults to the previous calendar month. For example, on 10 March 2025 AddMonths(-1)
            ' gives 10 February 2025, so Rok becomes 2025 and Mesiac becomes 2.
            If .NovyZaznam Then
                Dim PrevMonth = Date.Today.AddMonths(-1)
                Vykaz.Rok = PrevMonth.Year
                Vykaz.Mesiac = PrevMonth.Month
                Vykaz.DruhPriznania = eDnsDruhPriznania.Riadne
                Vykaz.PostavenieOsoby = eDnsPostavenieOsoby.TuzemskaOsoba
            End If

            PridajText("Rok")
            PridajText("Mesiac")
            PridajEnum("PostavenieOsoby", GetType(eDnsPostavenieOsoby))
            PridajEnum("DruhPriznania", GetType(eDnsDruhPriznania))
            PridajDatum("DatumDodatocnehoPriznania")

            PridajText("Dic")
            PridajText("ObchodneMenoRiadok1")
            PridajText("ObchodneMenoRiadok2")
            PridajText("ObchodneMenoRiadok3")
            PridajText("SidloUlica")
            PridajText("SidloSupisneOrientacneCislo")
            PridajText("SidloPsc")
            PridajText("SidloObec")
            PridajText("SidloTelefon")
            PridajText("SidloEmail")
            PridajText("OpravnenaOsobaMenoPriezvisko")
            PridajText("OpravnenaOsobaTelefon")
            PridajText("OpravnenaOsobaEmail")
            PridajPoznamky()
            PridajDatum("DatumVyhlasenia")
            PridajDatum("DatumPodania")

            For RiadokCislo = 1 To 16
                ' The "00" invariant format zero-pads the row number. For example, 1 becomes
                ' "R01", giving R01Mnozstvo and R01Dan. Rows 1–16 get a quantity and a tax field,
                ' row 17 the total, and rows 18–25 the two difference fields.
                Dim RiadokCisloText = "R" & RiadokCislo.ToString("00", Globalization.CultureInfo.InvariantCulture)
                PridajVysledok(RiadokCisloText & "Mnozstvo")
                PridajVysledok(RiadokCisloText & "Dan")
            Next
            PridajVysledok("R17DanSpolu")
            For RiadokCislo = 18 To 25
                Dim RiadokCisloText = "R" & RiadokCislo.ToString("00", Globalization.CultureInfo.InvariantCulture)
                PridajVysledok(RiadokCisloText & "RozdielZakladuAOpravy")
                PridajVysledok(RiadokCisloText & "RozdielDaneAOpravy")
            Next
            PridajVysledok("R26DanNaUhradu")
            PridajVysledok("R27RozdielDane")
        End With
    End Sub

    ''' <summary>
    ''' Each check shows a warning and returns False on its own, so the base validation runs only
    ''' when the year is at least 2025, the month is between 1 and 12, and neither enum is Neurcene.
    ''' </summary>
    Protected Overrides Function ValidaciaDat(Optional ByVal Tabulky() As System.Type = Nothing) As Boolean
        With Vykaz
            If Not (.Rok >= 2025 AndAlso .Mesiac >= 1 AndAlso .Mesiac <= 12) Then
                ObneDor.Fw.Win.Info.Vystraha("Zadajte platný rok a mesiac zdaňovacieho obdobia.")
                Return False
            End If

            If .PostavenieOsoby = eDnsPostavenieOsoby.Neurcene OrElse .DruhPriznania = eDnsDruhPriznania.Neurcene Then
                ObneDor.Fw.Win.Info.Vystraha("Vyberte postavenie osoby a druh priznania.")
                Return False
            End If
        End With

        Return MyBase.ValidaciaDat(Tabulky)
    End Function
End Class
End Namespace
