' Builds a print form of type PsomELDP. Each constructor sets the application data and a new unit
' of work. The full constructor also picks the PDF exporter and creates four XPQuery objects that
' share that unit of work's session. Two properties give the selected interval bounds from the
' combo boxes.
Imports System.io
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.Printing.Core
Imports DevExpress.XtraPrinting
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraReports.UI
Imports DevExpress.Office.History
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Pam
Partial Public Class TlacakELDP : Inherits TlacakEcoSun

#Region "Konstruktory"
    Public Sub New()
        AplikaciaData = oAplikaciaWin.AplikaciaData
        Uow = New UnitOfWorkEcoSun(AplikaciaData)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    Public Sub New(ByVal in_AplikaciaData As AplikaciaData)
        AplikaciaData = in_AplikaciaData
        Uow = New UnitOfWorkEcoSun(in_AplikaciaData)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public ReadOnly Property VybranyIntervalOd As Integer
        Get
            ' CInt gives 0 when EditValue is Nothing and throws InvalidCastException for a
            ' non-numeric value.
            Return CInt(BImageComboBoxEditMesOD.EditValue)
        End Get
    End Property

    Public ReadOnly Property VybranyIntervalDo As Integer
        Get
            Return CInt(BImageComboBoxEditMesDO.EditValue)
        End Get
    End Property

    'KONSTRUKTOR
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)

        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        AplikaciaData = oAplikaciaWin.AplikaciaData

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.TypTlacenia = eTypTlaceniaTlacak.PsomELDP
        lExportPDF = New ExportToFDFPam
        ' Uow must be assigned before the queries below, because each XPQuery binds to the session
        ' it is given at construction.
        Me.Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

        dcx_pmv = New XPQuery(Of tPamMzdyVypocet)(Uow)
        dcx_pv = New XPQuery(Of tPamMzdyVypocetPolozky)(Uow)
        dcx_mzdove = New XPQuery(Of tPamMzdove)(Uow)
        dcx_po = New XPQuery(Of tPamOdchylky)(Uow)

        ' The array holds one entry, so only _BtnTlacitPoc is registered with the snap helper for
        ' this form.
        Me.oSnapHelperEcosun = New SnapHelperEcoSunZmluvy(Me, {eIDTlacitka._BtnTlacitPoc})
    End Sub

#End Region
End Class
End Namespace
