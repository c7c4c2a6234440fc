' Prepares a report form that works on the month of the application's current period. Both
' constructors take the application data, read month and year from its period object, build the
' designer controls and create a PDF export helper. The parameterised one also derives the month's
' first and last day, opens a unit of work, configures the statistic-type and code selectors and
' the rounding, loads the own organisation and then binds the report.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Partial Public Class TlacakStatistiky
    Inherits TlacakEcoSun

    Public Sub New()
        ' The period month and year below are read through this data, so it must be assigned
        ' first.
        AplikaciaData = DirectCast(oAplikaciaWin, Fw.Win.AplikaciaWin).AplikaciaData

        lMesiac = DirectCast(AplikaciaData, Fw.Base.AplikaciaBase).ROT.Obdobie
        lRok = CInt(DirectCast(AplikaciaData, Fw.Base.AplikaciaBase).ROT.AppRok.Rok)

        InitializeComponent()

        lStatExportPDF = New ExportToFDFPam

    End Sub
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        AplikaciaData = DirectCast(oAplikaciaWin, Fw.Win.AplikaciaWin).AplikaciaData
        'Nastavenie dátumov a mesiaca a roku ktorý sme zadali.
        lMesiac = DirectCast(AplikaciaData, Fw.Base.AplikaciaBase).ROT.Obdobie
        lRok = CInt(DirectCast(AplikaciaData, Fw.Base.AplikaciaBase).ROT.AppRok.Rok)

        ' New Date throws if lMesiac is outside 1 to 12 or lRok is out of range.
        lDatumZaciatok = New Date(lRok, lMesiac, 1, 0, 0, 0)
        ' Last day of the month: for month 4, day 1 plus one month is the first of month 5, and
        ' minus one day gives the 30th.
        lDatumKoniec = New Date(lRok, lMesiac, 1, 0, 0, 0).AddMonths(1).AddDays(-1)

        InitializeComponent()
        Uow = New UnitOfWorkEcoSun(DirectCast(oAplikaciaWin, Fw.Win.AplikaciaWin).AplikaciaData)
        ' These editors exist only after InitializeComponent, so this setup must follow it.
        BEnumGridLookUpEditTypStatistiky.SetParams(Nothing, Nothing, GetType(enumTypPersonalnejStatistiky), False)
        BEnumGridLookUpEditTypStatistiky.EditValue = enumTypPersonalnejStatistiky.Stavebna_491

        BImageComboBoxEditDoplnkovyKod.SetParams(Nothing, Nothing, GetType(Data.enumStatistObecUrad), False)

        BCalcEditMzdy.NastavZaokruhlenie(Fw.Data.eZaokruhlenie.zaokruhlenie2miestne, "")
        BCalcEditPocetHodin.NastavZaokruhlenie(Fw.Data.eZaokruhlenie.zaokruhlenie2miestne, "")
        BCalcEditPriemernyPocet.NastavZaokruhlenie(Fw.Data.eZaokruhlenie.zaokruhlenie2miestne, "")

        lStatExportPDF = New ExportToFDFPam

        ' Relies on the unit of work opened above. The organisation's Oid comes from the global
        ' settings.
        VlastnaOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", DirectCast(DirectCast(Uow, Fw.Data.UnitOfWorkSun).AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
        BindVykazUNP101()
    End Sub

#Region " HEADER PARTS "
    Public ReadOnly Property PamNastaveniaGlobal As tNastaveniaPamGlobal
        Get
            Return DirectCast(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.GlobalPam
        End Get
    End Property

    ''' <summary>
    ''' Declared with upper bound 3, so the array holds four elements.
    ''' </summary>
    Dim lVyp(3) As Decimal
    Dim lMesiac As Integer = 0
    Dim lRok As Integer = 0
    Private lDatumZaciatok As DateTime = Date.MinValue
    Private lDatumKoniec As DateTime = Date.MinValue
    Dim NoMainCollection As Boolean = False
    Public lRiadokVykazu As New StatVykazPraca
    Dim PrvaPomocMesiacOd As Integer = 0
    Dim PrvaPomocMesiscDo As Integer = 0
    Dim UdrzaneMiestoDo As DateTime = Date.MinValue
    Private ReadOnly lInitPAM As New InicializaciaPam

#End Region


End Class
End Namespace
