' Drives a document report whose print settings come from one parameter record, which is chosen by
' print id and current user. ConectSession sets the criteria and session of the parameter
' collection. RptParDoklad then caches the first matching record, and the image helpers, group
' preparation, duplex setup and PDF attachment all read it. GroupsDict holds each group's page
' range, which PrepareDuplexReport shifts and pads with blank pages. After a PDF is produced,
' attachments and an ISDOC export are added to it and it is signed again.
Option Compare Text
Imports ObneDor.Fw.Base
Imports System.Drawing.Printing
Imports ObneDor.Fw.Win
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Public Class rptFVDL
    Sub New()
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitRep()

    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lUnitOfWorkEcoSun As UnitOfWorkSun, lMemoryParametreRptEcoSun As MemoryParametreRpt)
        MyBase.New(lAplikaciaWin, lUnitOfWorkEcoSun, lMemoryParametreRptEcoSun)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitRep()
    End Sub

    Private Sub InitRep()
        Me.Helper = New RptHelperFenrevel(Me)

        ' Outside design mode each report gets a fresh group dictionary; in the designer
        ' GroupsDict is left unset.
        If (Not Systemove.IsDesignMode) Then
            Me.GroupsDict = New Dictionary(Of String, GroupsReports)
        End If


    End Sub

    Public Helper As RptHelperFenrevel
    Private _RptParDoklad As tParTlacDokladFADL

    Public ReadOnly Property RptParDoklad As tParTlacDokladFADL
        Get
            ' The first record found is cached. If the collection is still empty, Nothing is
            ' returned and the lookup is retried on the next call.
            If (_RptParDoklad Is Nothing) Then
                If (Me.XpCollectionParamTlacFVDL.Count > 0) Then
                    _RptParDoklad = Me.XpCollectionParamTlacFVDL(0)
                End If
            End If
            Return _RptParDoklad
        End Get
    End Property

    Private _RptNastaveniaOasisGlobal As tNastaveniaOasisGlobal

    Public Overloads ReadOnly Property RptNastaveniaOasisGlobal As tNastaveniaOasisGlobal
        Get

            ' Read from the application data on every call; nothing is cached here.
            Return DirectCast(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
        End Get
    End Property

    Function VratObrazok(nazovObraz As String, Optional subdir As String = "") As String
        Return Me.Helper.VratObrazokCesta(nazovObraz, subdir, Me.RptParDoklad.KoncovkaObrazkuSuboru, Me.RptParDoklad.PostfixObrazku)
    End Function

    Function VratObrazokPodlaPostfixu(nazovObraz As String, subdir As String, postfix As String) As String
        ' Finds the postfix record whose Text equals the given postfix; when none matches, Nothing
        ' is passed on as the postfix.
        Dim postf As tPostfixObrazky = (From k In New DevExpress.Xpo.XPQuery(Of tPostfixObrazky)(DirectCast(Me.uow, UnitOfWorkEcoSun)) Where (k.Text = postfix) Select k).FirstOrDefault()
        Dim obrStr As String = Me.Helper.VratObrazokCesta(nazovObraz, subdir, Me.RptParDoklad.KoncovkaObrazkuSuboru, postf)
        Return Me.Helper.VratObrazokCesta(nazovObraz, subdir, Me.RptParDoklad.KoncovkaObrazkuSuboru, postf)

    End Function


    Public Overrides Sub SetReportParameter(param1 As String, NazovParam As String)
        MyBase.SetReportParameter(param1, NazovParam)
    End Sub
    Public Overrides Sub PripravGroupu(lobject As XPObjectObneDor, lIdcislo As String)
        Me.Helper.PripravGrupu(lobject, Me.PomenovanieReportu, lIdcislo)
        ' The helper prepares the group first, then the object is stamped with the current print
        ' id.
        lobject.IdTlace = Me.oMemoryParametreRpt.oReportParObj.idTlace
        Me.RptParDoklad.JeLikvidacny = JeLikvidacnyList()
        Me.RptParDoklad.ReloadFromDB()
        ' With the Pelvino flag on, item EAN printing is turned off whenever the record is marked
        ' JeLikvidacny.
        If Me.oAplikaciaData.SpolocneAppData.Pelvino Then
            If Me.RptParDoklad.JeLikvidacny Then
                Me.RptParDoklad.TlacitEANPolozka = False
            End If
        End If
    End Sub


    Overrides Sub PripojPdfPrilohy(lobject As XPObjectObneDor, pdfSubor As String)

        ' Web app runs skip both the PDF attachments and the ISDOC export.
        If Me.oAplikaciaData.SpolocneAppData.JeWebApp Then
            Exit Sub
        End If
        Dim fv = DirectCast(lobject, tDokladVE)

        ' Attachments are merged only when the parameter asks for it, and the merged file is
        ' signed. The ISDOC step below runs either way.
        If Me.RptParDoklad.PriTlaciDoPdfSpojitSPdfPrilohami Then
            Dim prilohy = DirectCast(fv, tDokladFS).Prilohy.Cast(Of tPrilohaNpBase)()
            VytvorPdfDokument(prilohy, pdfSubor, False)
            SpolFun.PodpisPdfCertifikatom(pdfSubor, Me.oAplikaciaData)
        End If


        PripojIsdoc(pdfSubor, fv)

    End Sub
    Private Sub PripojIsdoc(pdfSubor As String, dokladVE As tDokladVE)

        ' The export goes to an "obnedor" folder under the system temp path, which is created on
        ' first use.
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "obnedor")
        If IO.Directory.Exists(path) = False Then
            IO.Directory.CreateDirectory(path)
        End If

        Dim hlava As New ExportToXmlIsDOC(Me.oAplikaciaData, path, "FV")

        ' A one-item collection makes the export run for this single document only.
        Dim xpc As New ObneDor.Fw.Data.XPCollectionSun(dokladVE.Uow, GetType(tDokladVE), False)
        xpc.Add(dokladVE)
        hlava.SpustitTXT(xpc)

        ' If the export produced no file, the PDF is left as it is and not signed again.
        If hlava.Subor IsNot Nothing Then
            ObneDor.Fw.Base.Subory.PridajDoPdfPrilohy(pdfSubor, New IO.FileInfo() {hlava.Subor})
            '14.12.2016 s novim spojovanim prilod treba opat podpisat datovu ofrku !!!
            SpolFun.PodpisPdfCertifikatom(pdfSubor, Me.oAplikaciaData)

        End If

    End Sub

    Function JeLikvidacnyList() As Boolean

        ' True when RozhodovaciParameter is 1 or TlacitLikvidacny is set. For example, a parameter
        ' of 0 with the flag off returns False.
        Select Case (Me.oMemoryParametreRpt.oReportParObj.RozhodovaciParameter = 1) Or Me.RptParDoklad.TlacitLikvidacny
            Case True
                Return True
            Case False
                Return False
        End Select

    End Function

    Public Overrides Sub PrepareDuplexReport()
        Dim addPage As Integer
        If Me.Duplex = Printing.Duplex.Horizontal Or Me.Duplex = Printing.Duplex.Vertical Then
            ' With a single group there are no group boundaries to align, so no blank pages are
            ' added.
            If Me.GroupsDict.Count = 1 Then
                Exit Sub
            End If

            addPage = 0
            For Each kvp In Me.GroupsDict
                ' Each group is moved back by the number of blank pages already inserted before
                ' it.
                kvp.Value.StartPageIndex += addPage
                kvp.Value.EndPageIndex += addPage

                ' Example: a group with start 4 and end 6 gives 2, which is even. Its end becomes
                ' 7, a blank page is inserted at index 7, and every later group shifts by one
                ' page.
                Dim pocetStran = kvp.Value.EndPageIndex - kvp.Value.StartPageIndex
                If pocetStran Mod 2 = 0 Then
                    Dim blRep1 As New BlankPageReport
                    blRep1.CreateDocument(False)
                    '2. Fix. Teraz volam po vytvoreni
                    kvp.Value.EndPageIndex += 1

                    Me.Pages.Insert(kvp.Value.EndPageIndex, blRep1.Pages(0))
                    addPage += 1
                End If
            Next


        End If

    End Sub


    Public Overrides Sub SetDuplexProperty()
        ' If the record is Nothing, the null-conditional yields Nothing, which the If treats as
        ' False, so printing falls back to Simplex.
        If DirectCast(Me.RptParDoklad, tParTlacDoklad)?.ObojstannaTlac Then
            Me.Duplex = Printing.Duplex.Vertical
        Else
            Me.Duplex = Printing.Duplex.Simplex
        End If
    End Sub

    Public Overrides Sub ConectSession()

        MyBase.ConectSession()
        Me.Helper.ConnectSessionFenrevel(Me.XpCollectionFirma, Me.XpCollectionUzivatel, Me.XpCollectionNastGlobal, Me.XpCollectionParametreRPT)

        Dim typ As eTypParamFADL
        'tu je rozdelenie na odberatelFA odberatel KZ Dan.doklad 


        If Me.oMemoryParametreRpt.oReportParObj.idTlace = 132 Then
            typ = eTypParamFADL.FA
        ElseIf Me.oMemoryParametreRpt.oReportParObj.idTlace = 131 Then
            typ = eTypParamFADL.DL
        ElseIf Me.oMemoryParametreRpt.oReportParObj.idTlace = 135 Then
            typ = eTypParamFADL.FA_ZM
        ElseIf Me.oMemoryParametreRpt.oReportParObj.idTlace = 136 Then
            typ = eTypParamFADL.FA_EN
        ElseIf Me.oMemoryParametreRpt.oReportParObj.idTlace = 137 Then
            typ = eTypParamFADL.FA_DE
        ElseIf Me.oMemoryParametreRpt.oReportParObj.idTlace = 138 Then
            typ = eTypParamFADL.FA_HU
        ElseIf Me.oMemoryParametreRpt.oReportParObj.idTlace = 145 Then
            typ = eTypParamFADL.FA_RO
        ElseIf Me.oMemoryParametreRpt.oReportParObj.idTlace = 146 Then
            typ = eTypParamFADL.FA_CZ
        ElseIf Me.oMemoryParametreRpt.oReportParObj.idTlace = 139 Then
            typ = eTypParamFADL.DL_EN
        ElseIf Me.oMemoryParametreRpt.oReportParObj.idTlace = 147 Then
            typ = eTypParamFADL.DL_CZ
        ElseIf Me.oMemoryParametreRpt.oReportParObj.idTlace = 148 Then
            typ = eTypParamFADL.DL_DE
        ElseIf Me.oMemoryParametreRpt.oReportParObj.idTlace = 149 Then
            typ = eTypParamFADL.DL_HU
        End If
        ' Filters the parameter records by that type and by the current user's Oid. RptParDoklad
        ' later takes the first match.
        Me.XpCollectionParamTlacFVDL.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} = ?)", "TypParametrov", "Uzivatel"), typ, Me.oAplikaciaData.AktualnyUzivatel.Oid)
        Me.XpCollectionParamTlacFVDL.Session = Me.uow

    End Sub


End Class
End Namespace
