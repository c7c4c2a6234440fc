' Part of a report form that prints balance data. The parameterised constructor sets up report
' printing, an Excel export folder, a unit of work and an empty report data holder; the
' parameterless one only loads application data and designer controls. The report parameters carry
' the chosen display option and whether to summarise by partner.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Pu

Namespace EcoSun.Win.Pu
Partial Public Class TlacakPuSaldo
    Inherits TlacakEcoSun

    Public Sub New()
        AplikaciaData = oAplikaciaWin.AplikaciaData
        ' Toto volanie je vyžadované Windows Form Designerom.
        InitializeComponent()
    End Sub
    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun,
                   lstruTlacakTree As TlacakForm.TlacakTreeItem,
                   lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        AplikaciaData = oAplikaciaWin.AplikaciaData

        InitializeComponent()
        ' Only the parameterised path sets the print type and export folder.
        Me.TypTlacenia = eTypTlaceniaTlacak.Report
        tempDirectory = AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Excel, EnumDefDir.Export)

        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        _saldoReportData = New SaldoReportData()
    End Sub
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' Returns true only for the three listed parent indexes of the tree item, so 701 gives True
    ''' and 702 gives False.
    ''' </summary>
    Private Function MamPouzitUcet() As Boolean

        Select Case oTlacakTree.ParentIndex
            Case 301, 701, 705
                Return True
        End Select
        Return False
    End Function
    Public Overrides Sub PripravParametreReportu(odkial As [eGroupNastavenieTlace], lcotlacim As eTypTlace)
        ' The base fills the parameter set first, and Parameter1 and Parameter2 are then written
        ' over it.
        MyBase.PripravParametreReportu(odkial, lcotlacim)

        Me.oMemoryParametreRpt.otPrametreRPT.Parameter1 = CStr(BImageComboBoxEditCoZobrazit.EditValue)


        ' The flag is stored as the text "True" or "False", not as a Boolean.
        Me.oMemoryParametreRpt.otPrametreRPT.Parameter2 = If(CBool(BCheckEditSumarizovatZaPartnera.EditValue), "True", "False")

    End Sub
    ''' <summary>
    ''' Reports whether any account is checked in the account combo.
    ''' </summary>
    Private Function PouziUcetFilter() As Boolean
        Return Me.BCheckedComboBoxEditUcet.MamNiecoVybrane()
    End Function
End Class
End Namespace
