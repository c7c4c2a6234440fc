' Extends the framework report for EcoSun. ConectSession binds the XPO collections to the unit of
' work and loads the report parameters, and the lazy properties RptParam and RptVlastnaFirma read
' from that loaded state. ZaktualizujParametre fills the twelve period parameters and lays out the
' period panel when the accounting year is shifted. PripravGroupu collects printed balance objects
' into GroupsDict, keyed by document number, along with recipient mail data. Option Compare Text
' makes comparisons such as the "Neznámy Report" check case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI

Public Class rptDataEcoSun
    Inherits Fw.Win.rptData

    ''' <summary>
    ''' In design mode Init leaves GroupsDict unset, so PripravGrupu later returns without doing
    ''' anything.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
        Init()
    End Sub
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin,
                   lUnitOfWorkEcoSun As Fw.Data.UnitOfWorkSun,
                   lMemoryParametreRptEcoSun As Fw.Data.MemoryParametreRpt)
        MyBase.New(lAplikaciaWin, lUnitOfWorkEcoSun, lMemoryParametreRptEcoSun)
        Me.InitializeComponent()
        If Not Systemove.IsDesignMode Then
        End If
        Init()
    End Sub

    Private Sub Init()
        If Not Systemove.IsDesignMode Then
            Me.GroupsDict = New Dictionary(Of String, Fw.Win.GroupsReports)
        End If
    End Sub

    ''' <summary>
    ''' Both values are cached on first successful read and are not reset anywhere in this class, so
    ''' they keep the values from the first session.
    ''' </summary>
    Private _RptVlastnaFirma As tOrganizacia
    Private _RptParam As tParametreReport
    Public ReadOnly Property RptVlastnaFirma As tOrganizacia
        Get
            ' If the firm collection is empty, Nothing is returned and left uncached, so a later
            ' call tries again.
            If _RptVlastnaFirma Is Nothing Then
                If Me.XpCollectionFirma.Count > 0 Then
                    _RptVlastnaFirma = DirectCast(Me.XpCollectionFirma(0), tOrganizacia)
                End If
            End If
            Return _RptVlastnaFirma
        End Get
    End Property

    Public ReadOnly Property RptParam As tParametreReport
        Get
            If _RptParam Is Nothing Then
                If Me.oMemoryParametreRpt IsNot Nothing Then
                    ' The CType throws InvalidCastException when the memory parameters are not the
                    ' EcoSun subtype.
                    _RptParam = CType(Me.oMemoryParametreRpt, MemoryParametreRptEcoSun).otPrametreRPT
                End If
            End If
            Return _RptParam
        End Get
    End Property
    ''' <summary>
    ''' The base update runs first, then the period parameter values, then the layout. The layout
    ''' changes only when the panel, line1 and label32 all exist in the report.
    ''' </summary>
    Public Overrides Sub ZaktualizujParametre(Report As Fw.Win.rptData)
        MyBase.ZaktualizujParametre(Report)
        ZaktualizujObdobiaVysledovky(Report)
        Dim PanelDatumyObdobi As DevExpress.XtraReports.UI.XRPanel = _
            TryCast(Report.FindControl("PanelDatumyObdobi", True), DevExpress.XtraReports.UI.XRPanel)
        Dim lineVysledovky As DevExpress.XtraReports.UI.XRLine = _
            TryCast(Report.FindControl("line1", True), DevExpress.XtraReports.UI.XRLine)
        Dim label32 As DevExpress.XtraReports.UI.XRControl = Report.FindControl("label32", True)
        If PanelDatumyObdobi IsNot Nothing AndAlso lineVysledovky IsNot Nothing AndAlso label32 IsNot Nothing Then
            If oAplikaciaData IsNot Nothing Then
                With oAplikaciaData.ROT.AppRok
                    ' A period counts as shifted only when the shared flag is on and the
                    ' application year is not a calendar year.
                    Dim bJeObdobieOdInyRok As Boolean = oAplikaciaData.SpolocneAppData.PosunutyRok AndAlso Not .JeKalendarny

                    Dim label6 As DevExpress.XtraReports.UI.XRLabel = _
                        TryCast(Report.FindControl("label6", True), DevExpress.XtraReports.UI.XRLabel)
                    If label6 IsNot Nothing Then
                        ' For example, a year starting 1 July 2023 gives "k 1.7.2023"; a calendar
                        ' year gives "k 1.1.".
                        label6.Text = If(bJeObdobieOdInyRok, String.Format("k {0:d.M.yyyy}", .RokuZaciatok), "k 1.1.")
                    End If

                    PanelDatumyObdobi.Visible = bJeObdobieOdInyRok
                    ' Worked example: with label32 bottom 50 and panel height 40, a shifted year
                    ' puts the panel at 50 and the line at 90. Otherwise the panel is hidden and
                    ' the line sits at 50.
                    PanelDatumyObdobi.TopF = If(bJeObdobieOdInyRok, label32.BottomF, 0)
                    lineVysledovky.TopF = label32.BottomF + If(bJeObdobieOdInyRok, PanelDatumyObdobi.HeightF, 0)

                    ' The band height follows the line's bottom, so the band grows or shrinks with
                    ' the panel.
                    PanelDatumyObdobi.Band.HeightF = lineVysledovky.BottomF

                    If bJeObdobieOdInyRok Then
                        For i As Integer = 1 To 12
                            Dim ObdobieOd As DevExpress.XtraReports.UI.XRLabel = _
                                TryCast(Report.FindControl(String.Format("ObdobieOd{0:00}", i), True), DevExpress.XtraReports.UI.XRLabel)
                            Dim ObdobieDo As DevExpress.XtraReports.UI.XRLabel = _
                                TryCast(Report.FindControl(String.Format("ObdobieDo{0:00}", i), True), DevExpress.XtraReports.UI.XRLabel)
                            If ObdobieOd IsNot Nothing AndAlso ObdobieDo IsNot Nothing Then
                                ' Labels for period numbers above PocetObdobi are cleared. With 10
                                ' periods, labels 11 and 12 become empty.
                                ObdobieOd.Text = If(i <= .PocetObdobi, .ZaciatokObdobia(i).ToString("d.M.yyyy") + " - ", "")
                                ObdobieDo.Text = If(i <= .PocetObdobi, .KoniecObdobia(i).ToString("d.M.yyyy"), "")
                            End If
                        Next i
                    End If
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Parameter VysledovkaObdobie01 acts as a marker; without it no period parameter is touched.
    ''' Each parameter found is hidden from the parameter prompt.
    ''' </summary>
    Private Sub ZaktualizujObdobiaVysledovky(Report As Fw.Win.rptData)
        Dim VysledovkaObdobie01 As DevExpress.XtraReports.Parameters.Parameter = _
            Report.Parameters("VysledovkaObdobie01")
        If VysledovkaObdobie01 IsNot Nothing AndAlso oAplikaciaData IsNot Nothing Then
            With oAplikaciaData.ROT.AppRok
                Dim bJeObdobieOdInyRok As Boolean = oAplikaciaData.SpolocneAppData.PosunutyRok AndAlso Not .JeKalendarny
                Dim sk As Globalization.CultureInfo = Globalization.CultureInfo.GetCultureInfo("sk-SK")

                For i As Integer = 1 To 12
                    Dim Obdobie As DevExpress.XtraReports.Parameters.Parameter = _
                        CType(Report.Parameters(String.Format("VysledovkaObdobie{0:00}", i)), DevExpress.XtraReports.Parameters.Parameter)
                    ' Numbers 01 to 12 are looked up by name, and a Nothing result is skipped.
                    If Obdobie Is Nothing Then
                    Else
                        Obdobie.Visible = False
                        If bJeObdobieOdInyRok Then
                            ' A shifted period gives three lines, for example "03", "1.9.2023 -"
                            ' and "30.9.2023". Periods past PocetObdobi get an empty string.
                            Obdobie.Value = If(i <= .PocetObdobi,
                                               String.Format("{0:00}", i) + Environment.NewLine +
                                               .ZaciatokObdobia(i).ToString("d.M.yyyy") + " -" + Environment.NewLine +
                                               .KoniecObdobia(i).ToString("d.M.yyyy"), "")
                        Else
                            ' A calendar year uses Slovak month names in title case, for example
                            ' i=1 gives "Január".
                            Obdobie.Value = sk.TextInfo.ToTitleCase(sk.DateTimeFormat.GetMonthName(i))
                        End If

                    End If
                Next i
            End With
        End If
    End Sub


    Public Overrides Sub SetReportParameter(param1 As String, NazovParam As String)
        MyBase.SetReportParameter(param1, NazovParam)
    End Sub

    ''' <summary>
    ''' Without loaded report parameters, the header and description label keep their designed
    ''' visibility.
    ''' </summary>
    Private Sub ReportHeader_BeforePrint(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ReportHeader.BeforePrint
        Dim PrmRpt As tParametreReport = Nothing
        PrmRpt = RptParam
        If PrmRpt IsNot Nothing Then
            'Hlavička
            If PrmRpt.VypnutHlavicku Then
                sender.visible = False
            Else
                sender.visible = True
            End If
            'popis
            If Not String.IsNullOrEmpty(PrmRpt.Popis) Then
                XrLabelPopis.ForeColor = Color.Green
                XrLabelPopis.Visible = True
            Else
                XrLabelPopis.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' The firm and user filters are set only outside design mode, but the sessions are bound
    ''' either way.
    ''' </summary>
    Public Overrides Sub ConectSession()
        MyBase.ConectSession()
        If Me.uow IsNot Nothing Then

            If Not Systemove.IsDesignMode Then
                Me.XpCollectionFirma.Criteria = CriteriaOperator.Parse("[Oid]=?", DirectCast(Me.oAplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid)
                Me.XpCollectionUzivatel.Criteria = CriteriaOperator.Parse("[Oid]=?", Me.oAplikaciaData.AktualnyUzivatel.Oid)
            End If
            Me.XpCollectionFirma.Session = Me.uow
            Me.XpCollectionUzivatel.Session = Me.uow
            Me.XpCollectionNastGlobal.Session = Me.uow

            ' The parameter collection is bound to the memory unit of work, not to uow, and is
            ' loaded right away so RptParam can read it. The DirectCast throws if uow is not a
            ' UnitOfWorkSun.
            If DirectCast(Me.uow, Fw.Data.UnitOfWorkSun).oMemoryParametreRpt IsNot Nothing Then
                oMemoryParametreRpt = DirectCast(Me.uow, Fw.Data.UnitOfWorkSun).oMemoryParametreRpt
                XpCollectionParametreRPT.Session = oMemoryParametreRpt.MemoryUow
                XpCollectionParametreRPT.Load()
                If oMemoryParametreRpt.oReportParObj IsNot Nothing Then
                    oReportParObj = oMemoryParametreRpt.oReportParObj
                    If oMemoryParametreRpt.oReportParObj.ParamTagRep IsNot Nothing Then
                        Me.Tag = oMemoryParametreRpt.oReportParObj.ParamTagRep
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' When no object is passed, the first row of a display collection data source is used. Only
    ''' contract objects produce a PDF built from their attachments.
    ''' </summary>
    Public Overrides Sub PripojPdfPrilohy(lobject As Fw.Data.XPObjectObneDor, pdfSubor As String)
        If lobject Is Nothing Then
            If TypeOf Me.DataSource Is Fw.Data.XPCollectionSunDisplay Then
                Dim xpCollection As Fw.Data.XPCollectionSunDisplay = DirectCast(Me.DataSource, Fw.Data.XPCollectionSunDisplay)
                If xpCollection.Count > 0 Then
                    lobject = xpCollection(0)
                End If
            End If
        End If
        If lobject Is Nothing Then Return
        If TypeOf lobject Is tZmluvaBase Then
            Dim ZmluvaBase As tZmluvaBase = DirectCast(lobject, tZmluvaBase)
            PrilohyExtensions.VytvorPdfDokument(ZmluvaBase.Prilohy.Cast(Of Fw.Data.tPrilohaNpBase)(), pdfSubor, False)
        End If

    End Sub

    ''' <summary>
    ''' Only the id is stored; the row argument is ignored.
    ''' </summary>
    Public Overrides Sub NastavIdDokladu(pId As String, riadok As Object)
        Me.IdCisloDokladu = pId
    End Sub

    Public Overrides Sub PripravGroupu(lobject As Fw.Data.XPObjectObneDor, lIdcislo As String)
        Me.PripravGrupu(lobject, Me.PomenovanieReportu, lIdcislo)
        ' This needs lobject, oMemoryParametreRpt and its oReportParObj to be non-null, because
        ' the property access runs even when PripravGrupu returned early.
        lobject.IdTlace = Me.oMemoryParametreRpt.oReportParObj.idTlace
    End Sub
    ''' <summary>
    ''' One group is kept per document number, and a repeated number is ignored, so the first object
    ''' wins. For example, a name of "Saldo" with id "15" gives "Saldo 15". The "Neznámy Report"
    ''' placeholder uses the tree name from the memory parameters instead.
    ''' </summary>
    Public Sub PripravGrupu(lObject As Fw.Data.XPObjectObneDor, NazovReportu As String, lIdcislo As String)
        If Me.GroupsDict Is Nothing Then Return
        If String.IsNullOrEmpty(lIdcislo) Then Return
        If lObject Is Nothing Then Return
        If Not Me.GroupsDict.ContainsKey(lIdcislo) Then
            Dim sNazovReportu As String
            If NazovReportu = "Neznámy Report" Then
                sNazovReportu = Me.oMemoryParametreRpt.NameTree
            Else
                sNazovReportu = NazovReportu + " " + lIdcislo
            End If

            Dim mailTo As String = String.Empty
            Dim meno As String = String.Empty
            Dim oidOrganizacie As String = String.Empty

            ' Only balance print objects are grouped, and other types leave GroupsDict unchanged.
            If TypeOf lObject Is tTlacakSaldo Then
                Dim TlacakSaldo As tTlacakSaldo = DirectCast(lObject, tTlacakSaldo)
                oidOrganizacie = TlacakSaldo.OidOrganizacie
                Dim uow As Data.UnitofWorkEcoSun = TlacakSaldo.Uow
                ' New Guid throws FormatException if OidOrganizacie is not a GUID string.
                Dim firma As tOrganizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), New Guid(oidOrganizacie)))
                If firma IsNot Nothing Then
                    ' The main mail is used only when it is flagged for invoices. If Mail is
                    ' Nothing, the null-conditional yields Nothing, which If treats as false.
                    If firma.Mail?.MailFaktury Then
                        mailTo = firma.Mail.Cislo
                    End If
                    ' The fallback takes the first invoice-flagged address from all of the
                    ' organisation's mails, or stays empty.
                    If mailTo = String.Empty Then
                        Dim mailAll = firma.Maily.Cast(Of tKomunikacneCislo).Where(Function(m) m.MailFaktury).Select(Function(m) m.Cislo)
                        If mailAll IsNot Nothing Then
                            If mailAll.Count > 0 Then
                                mailTo = mailAll.First
                            End If
                        End If
                    End If
                    meno = firma.Nazov
                    ' The group is added only when the organisation was found; otherwise no entry
                    ' is made for this number, and a later call may try again.
                    Me.GroupsDict.Add(lIdcislo,
                                      New Fw.Win.GroupsReports(0, 0, sNazovReportu, TlacakSaldo,
                                                               TlacakSaldo.Oid.ToString, TlacakSaldo.GetType,
                                                               oidOrganizacie, mailTo, meno, oMemoryParametreRpt.oReportParObj.TypDokladu,
                                                               True, ""))
                End If
            End If
        End If
    End Sub

End Class
