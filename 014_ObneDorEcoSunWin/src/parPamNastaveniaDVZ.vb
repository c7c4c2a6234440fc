''' <summary>
''' A settings form that binds its calc and check editors two-way to properties of the shared
''' NastaveniaPamGlobal object when it loads, so edits land directly in that object instead of going
''' through a save step in this class. Several bound editors are disabled and serve as read-only
''' displays. Two more are disabled only when the session's period value is 202301 or later.
''' Validator returns True unconditionally, so the form adds no checks of its own.
''' </summary>
Public Class parPamNastaveniaDVZ
    Inherits _parEcoSun

#Region " Windows Form Designer generated code "

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)

        ' VB requires the base constructor call to come first, so the base is set up before the
        ' designer builds the controls.
        MyBase.New(lParamParEcoSun)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Always accepts, because none of the bound values are checked here.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        Return True

    End Function

#End Region

    ''' <summary>
    ''' Bindings are created on Load rather than in the constructor, so they exist only once the
    ''' form is shown. The True argument on each Binding turns on formatting and parsing between the
    ''' editor's EditValue and the property.
    ''' </summary>
    Private Sub parPamNastaveniaDVZ_Load(sender As Object, e As EventArgs) Handles Me.Load

        'Odpocet na dieta
        BCalcEditOdpocetNaDieta.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "OdpocetNaDieta", True))
        ' The mask is also used as the display format, so the value looks the same whether or not
        ' the editor has focus.
        DirectCast(BCalcEditOdpocetNaDieta.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        DirectCast(BCalcEditOdpocetNaDieta.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "###,###,###.###"
        ' Precision 3 matches the three decimal places in the mask above.
        BCalcEditOdpocetNaDieta.Properties.Precision = 3
        ' Shown but not editable, so this value can't be changed from this form.
        BCalcEditOdpocetNaDieta.Enabled = False

        'Minimálny DVZ
        BCalcEditMinimalnyDVZ.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "MinimalnyDVZ", True))
        DirectCast(BCalcEditMinimalnyDVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        ' This mask allows four decimals, and Precision 4 below matches it, unlike the three used
        ' for the previous editor.
        DirectCast(BCalcEditMinimalnyDVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "###,###,###.####"
        BCalcEditMinimalnyDVZ.Properties.Precision = 4
        BCalcEditMinimalnyDVZ.Enabled = False

        'Maximálny DVZ
        BCalcEditMaximalnyDVZ.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "MaximalnyDVZ", True))
        DirectCast(BCalcEditMaximalnyDVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        DirectCast(BCalcEditMaximalnyDVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "###,###,###.####"
        ' Unlike the minimum, this editor stays enabled.
        BCalcEditMaximalnyDVZ.Properties.Precision = 4

        'Náhrada príjmu: Nesl Max VZ
        BCheckEditNahradaPrijmuNeslMaxVZ.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "NahradaPrijmuNeslMaxVZ", True))

        'Náhrada príjmu: Prve3Dni
        BCalcEditNahradaPrijmuPrve3Dni.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "NahradaPrijmuPrve3Dni", True))

        'Náhrada príjmu: Dalsie Dni
        BCalcEditNahradaPrijmuDalsieDni.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "NahradaPrijmuDalsieDni", True))

        'Náhrada príjmu: Pocet Dni zam
        BCalcEditNahradaPrijmuPocDniZam.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "NahradaPrijmuPocDniZam", True))

        'Nemocenská: Prve3Dni
        BCalcEditNemocDavkaPrve3Dni.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "NemocDavkaPrve3Dni", True))
        ' Both sickness values are display-only here.
        BCalcEditNemocDavkaPrve3Dni.Enabled = False

        'Nemocenská: Dalsie Dni
        BCalcEditNemocDavkaDalsieDni.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "NemocDavkaDalsieDni", True))
        BCalcEditNemocDavkaDalsieDni.Enabled = False

        'Daňový bonus
        BCalcEditDanovyBonus.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "DanovyBonus", True))

        'Daňový bonus Min Dań zakl
        BCalcEditDanovyBonusMinDanZakl.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "DanovyBonusMinDanZakl", True))

        'Oslobodit od poistných odvodov do 18 rokov veku dieťaťa
        BCalcEditOslobPoistDo18Rok.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "OslobPoistDo18Rok", True))

        'Oslobodit od poistných odvodov do 26 rokov veku dieťaťa
        BCalcEditOslobPoistDo26Rok.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "OslobPoistDo26Rok", True))

        'Kráteniee nemocenská  v prípade konzumovaného alkoholu na pozvanie
        BCalcEditKratenieNemocAlkohol.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "KratenieNemocAlkohol", True))

        OznacGlobalnePrvky(BLayoutControl1)

        ' The cast throws if Session is not a UnitOfWorkEcoSun. With a period of 202212 the method
        ' exits and both exemption editors stay editable. With 202301 it continues and disables
        ' them.
        If CType(NastaveniaPamGlobal.Session, ObneDor.EcoSun.Data.UnitOfWorkEcoSun).AplikaciaDataEcoSun.ROT.ObdobieRokMesiac < 202301 Then Exit Sub
        BCalcEditOslobPoistDo18Rok.Enabled = False
        BCalcEditOslobPoistDo26Rok.Enabled = False

    End Sub

End Class
