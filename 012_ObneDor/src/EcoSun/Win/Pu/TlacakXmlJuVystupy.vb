' Prints accounting reports or exports report objects to XML, choosing the report name or the
' exporter from the tree node's ParentIndex. PoShowGroup builds a fresh UnitOfWorkEcoSun, labels
' and binds the selection controls for that index, and for indexes 511 to 514 fills the account
' list and pre-checks an account. Validator requires a picked object unless the form works over
' the caller's panel. Tlac then either uses the panel's grid or calls PripravMainKolekciu, which
' fills MainCollection from the picked object, or from the checked accounts and periods for 511 to
' 514. For most XML indexes a dialog then opens the output folder, passes the file to an external
' client link, or opens a web page; UpravDataSource filters cash documents on their Devizova flag.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.DialogStyriMoznosti
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.IO
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraReports.UI

Namespace EcoSun.Win.Pu
''' <summary>
''' Overrides the hooks of TlacakEcoSun, and every override branches on oTlacakTree.ParentIndex.
''' Adding a report index usually means a case in Tlac, ChcemPridatVlastne, PripravMainKolekciu and
''' PoShowGroup.
''' </summary>
Public Class TlacakXmlJuVystupy
    Inherits TlacakEcoSun
    ''' <summary>
    ''' Read from oAplikaciaWin when the instance is created, and passed to the constructor of every
    ''' exporter below.
    ''' </summary>
    Private AplikaciaData As AplikaciaData = oAplikaciaWin.AplikaciaData

    ''' <summary>
    ''' Only builds the designer controls and leaves TypTlacenia, tempDirectory and Uow as the base
    ''' class sets them. PoShowGroup still assigns a new Uow before any lookup is bound.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Hands the parameters, tree item and application object to the base class first, so
    ''' oTlacakTree and oTlacakParametreEcoSun are set before this class reads them.
    ''' </summary>
    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
        ' Puts the form into report mode; the XML indexes still go through Tlac, which sends them
        ' to GenerovatXML instead of PripravReport.
        Me.TypTlacenia = eTypTlaceniaTlacak.Report
        ' The temporary folder is the shared default directory of the sprievodky kind, taken from
        ' the application's path settings.
        Me.tempDirectory = Me.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.sprievodky, EnumDefDir.Spolocny)
        ' PripravMainKolekciu and VypocetPohybyNaUctoch work on this unit of work, and PoShowGroup
        ' replaces it with a new one.
        Me.Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
    End Sub

    ''' <summary>
    ''' Adds nothing to the base behaviour; it stays as an override point.
    ''' </summary>
    Public Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)
    End Sub
    ''' <summary>
    ''' Runs the base Tlac first and does its own work only when that returns True. The method
    ''' returns True whenever it finishes, so a caller cannot tell from the result whether anything
    ''' was printed or exported.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean

        If MyBase.Tlac(odkial, cotlacim) Then

            ' These XML indexes do no source preparation here, because each TlacXML method picks
            ' the panel or calls PripravMainKolekciu(0) itself. Keep this list in step with the
            ' GenerovatXML case below, or an index gets prepared twice or not at all.
            If Me.oTlacakTree.ParentIndex = 311 Or Me.oTlacakTree.ParentIndex = 312 Or Me.oTlacakTree.ParentIndex = 313 Or Me.oTlacakTree.ParentIndex = 323 Or Me.oTlacakTree.ParentIndex = 601 Or Me.oTlacakTree.ParentIndex = 6013 Or Me.oTlacakTree.ParentIndex = 6023 Or Me.oTlacakTree.ParentIndex = 971 Then

            Else
                ' Over the caller's panel the grid rows are the print source. Index 512 is
                ' excluded so that it always builds its collection from accounts through
                ' PripravMainKolekciu, even when opened from a panel.
                If MyBase.JeToMojPanel() AndAlso Me.oTlacakTree.ParentIndex <> 512 Then
                    Me.OdkialTlacim = eGroupNastavenieTlace.PodlaGridu
                Else
                    ' Passes the eGroupNastavenieTlace value as the Integer parameter.
                    ' PripravMainKolekciu does not read that argument.
                    PripravMainKolekciu(odkial)
                End If
            End If

            ' Each report case differs only in the report name; the node title, four Nothing
            ' arguments and False are the same everywhere. ChcemPridatVlastne repeats the same
            ' index-to-name pairs.
            Select Case Me.oTlacakTree.ParentIndex
                Case 110
                    Me.PripravReport("RPT_PU_PokladnaDokladNovyDM", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 118
                    Me.PripravReport("RPT_PU_PokladnaDokladDMPolozkovo", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 111
                    Me.PripravReport("RPT_PU_PokladnaPoDokladoch", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 112
                    Me.PripravReport("RPT_PU_PokladnaPoUctoch", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 113
                    Me.PripravReport("RPT_PU_PokladnaKniha", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 115
                    Me.PripravReport("RPT_PU_PokladnaDokladNovyCM", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 117
                    Me.PripravReport("RPT_PU_PokladnaDokladNovyViac", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

                Case 210
                    Me.PripravReport("RPT_PU_BankaDoklad", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 212
                    Me.PripravReport("RPT_PU_BankaPoUctoch", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

                ' Hands these indexes to GenerovatXML, which picks the exporter; no PripravReport
                ' call is made for them.
                Case 311, 312, 313, 323, 601, 971, 6013, 6023
                    Me.GenerovatXML()

                Case 314
                    Me.PripravReport("RPT_PU_DPDph", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 315
                    Me.PripravReport("RPT_PU_KVDph", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 316
                    Me.PripravReport("RPT_PU_DPDph_s", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 317
                    Me.PripravReport("RPT_PU_KVDph_s", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 318
                    Me.PripravReport("RPT_PU_SVDph_s", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

                Case 411
                    Me.PripravReport("RPT_PU_DennikDavka", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 412
                    Me.PripravReport("RPT_PU_DennikPoUctoch", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 413
                    Me.PripravReport("RPT_PU_DennikRozpadUctu", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

                Case 511
                    Me.PripravReport("RPT_PU_HlavnaKnihaOpis", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 512
                    Me.PripravReport("RPT_PU_HlavnaKnihaPohyby", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 513
                    Me.PripravReport("RPT_PU_HlavnaKnihaRozsirena", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 514
                    Me.PripravReport("RPT_PU_HlavnaKnihaRocna", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case 973
                    Me.PripravReport("RPT_PU_DzMV", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

            End Select
        End If
        Return True
    End Function

    ''' <summary>
    ''' Acts only when the tree item's TypStav is MaVlastne, and then registers the report name for
    ''' the index through PridajVlastne. The names must match those in Tlac, or the custom layout is
    ''' stored under a report that index never prints.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()

        If Me.oTlacakTree.TypStav = eTypStav.MaVlastne Then
            Select Case Me.oTlacakTree.ParentIndex
                Case 110
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_PokladnaDokladNovyDM")
                Case 118
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_PokladnaDokladDMPolozkovo")
                Case 111
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_PokladnaPoDokladoch")
                Case 112
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_PokladnaPoUctoch")
                Case 113
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_PokladnaKniha")
                Case 115
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_PokladnaDokladNovyCM")
                Case 117
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_PokladnaDokladNovyViac")

                Case 210
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_BankaDoklad")
                Case 212
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_BankaPoUctoch")

                Case 314
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_DPDph")
                Case 315
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_KVDph")
                Case 316
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_DPDph_s")
                Case 317
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_KVDph_s")
                Case 318
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_SVDph_s")

                Case 411
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_DennikDavka")
                Case 412
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_DennikPoUctoch")
                Case 413
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_DennikRozpadUctu")

                Case 511
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_HlavnaKnihaOpis")
                Case 512
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_HlavnaKnihaPohyby")
                Case 513
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_HlavnaKnihaRozsirena")
                Case 514
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_HlavnaKnihaRocna")
                Case 973
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_PU_DzMV")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Maps ParentIndex to one exporter routine. Every call asks for the file to be shown after
    ''' creation (True) and passes False for lNeprepisuj. Index 6013 passes 613 as lAke, so
    ''' RozhodniAkyXml receives 613 for that node.
    ''' </summary>
    Private Sub GenerovatXML()
        Select Case Me.oTlacakTree.ParentIndex
            Case 311 'Pridanie exportu pre Dph do XML.
                TlacXMLDPH_DP(True, 311, False)
                Return
            Case 312 ' pridanie exportu pre kontrolu do XML.
                TlacXMLDPH_KV(True, 312, False)
                Return
            Case 313 'pridanie exportu pre súhrnný výkaz
                TlacXMLDPH_SV(True, 313, False)
                Return
            Case 323
                TlacXMLDPH_OSS(True, 323, False)
                Return
            Case 601
                TlacXMLUctZav(True, 601, False)
                Return
            Case 613
                TlacXMLDPPO(True, 613, False)
                Return
            Case 6013
                TlacXMLDPFOB(True, 613, False)
                Return
            Case 6023
                TlacXMLUctZavJU(True, 6023, False)
                Return
            Case 971
                TlacXMLDMV(True, 971, False)
                Return
        End Select
    End Sub

    ''' <summary>
    ''' The order of steps matters. The source is set first, then RozhodniAkyXml runs and the
    ''' recalculation flag is checked. The file is shown, PrelozDoCielovehoAdresare runs, and then
    ''' the choice dialog opens, which reads VyslednaCielovaCesta.
    ''' </summary>
    Private Sub TlacXMLDPH_DP(lShowAfterCreate As Boolean, lAke As Integer, lNeprepisuj As Boolean)
        Dim ExportToXmlDphDP As ExportToXmlDPH_DP = New ExportToXmlDPH_DP(AplikaciaData)

        ' Over the caller's panel the exporter gets the panel itself; otherwise it gets the
        ' one-item MainCollection built from the lookup selection.
        If MyBase.JeToMojPanel() Then
            ExportToXmlDphDP.SetSourceObject(Me.oTlacakParametreEcoSun.Panel)
        Else
            ' The argument 0 is ignored by PripravMainKolekciu; what counts is that MainCollection
            ' holds the picked tDphVykaz afterwards.
            PripravMainKolekciu(0)
            ExportToXmlDphDP.SetSourceObject(MainCollection)
        End If

        ' The recalculation check below reads lDphVykaz after this call, so it sees whatever state
        ' RozhodniAkyXml leaves on the exporter.
        ExportToXmlDphDP.RozhodniAkyXml(lAke, lNeprepisuj)

        ' When the report still needs recalculation, only the blocking message is shown. Nothing
        ' is opened or moved, and no dialog appears.
        If ExportToXmlDphDP.lDphVykaz.PotrebnyPrepocet Then
            Info.Zakaz("Výkaz je potrebné pred vygenerovaním prepočítať.")
        Else

            If lShowAfterCreate Then
                ExportToXmlDphDP.otvorTargetXml()
            End If

            ' Must run before the dialog, because its choices read VyslednaCielovaCesta, the final
            ' path this step produces.
            ExportToXmlDphDP.PrelozDoCielovehoAdresare(False)

            'Najprv vyhodnotit okno
            Dim oFrm As New DialogStyriMoznosti("Vyberte možnosť", " ")

            ' Only an OK result does anything, and only the Prva, Druha and Tretia states are
            ' handled. Any other state, or cancelling, ends the method with the file already
            ' written.
            If oFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Select Case oFrm.Stav
                    Case eStav.Prva
                        ' Sets FileName to the file's directory with shell execute, so the shell
                        ' opens the folder rather than the XML file.
                        Dim InfoSuboru As New FileInfo(ExportToXmlDphDP.VyslednaCielovaCesta)
                        Dim Proces As New Process
                        With Proces
                            .StartInfo.UseShellExecute = True
                            .StartInfo.FileName = InfoSuboru.DirectoryName
                            .Start()
                        End With

                    Case eStav.Druha

                        ' spustanie kontrolného programu z inštalátora
                        Dim generovanie As String

                        ' celkovy spustač browsera
                        generovanie = $"DPH-25={ExportToXmlDphDP.VyslednaCielovaCesta}"

                        ' The query string is the prefix, an equals sign and the raw output path.
                        ' For a file at D:\vystup\a.xml the link ends with
                        ' "DPH-25=D:\vystup\a.xml".
                        ObneDor.Fw.Base.Systemove.OtvorLink("https://edane.financnasprava.sk/win/prod/install/DRSR.Win.DP.DRKlient.application?" & generovanie)

                    ' The third choice opens a fixed public web page and ignores the generated
                    ' file.
                    Case eStav.Tretia
                        Systemove.OtvorLink("https://www.financnasprava.sk/")
                End Select

            End If
        End If

    End Sub
    ''' <summary>
    ''' Same steps as TlacXMLDPH_DP, but the recalculation flag comes from lKontrolnyVykaz, and the
    ''' prefix sent to the client depends on that report's period.
    ''' </summary>
    Private Sub TlacXMLDPH_KV(lShowAfterCreate As Boolean, lAke As Integer, lNeprepisuj As Boolean)
        Dim ExportToXmlDphKv As ExportToXmlDPH_KV = New ExportToXmlDPH_KV(AplikaciaData)

        If MyBase.JeToMojPanel() Then
            ExportToXmlDphKv.SetSourceObject(Me.oTlacakParametreEcoSun.Panel)
        Else
            PripravMainKolekciu(0)
            ExportToXmlDphKv.SetSourceObject(MainCollection)
        End If

        ExportToXmlDphKv.RozhodniAkyXml(lAke, lNeprepisuj)

        ' A report that needs recalculating stops here with only the blocking message, exactly as
        ' in TlacXMLDPH_DP.
        If ExportToXmlDphKv.lKontrolnyVykaz.PotrebnyPrepocet Then
            Info.Zakaz("Výkaz je potrebné pred vygenerovaním prepočítať.")
        Else

            If lShowAfterCreate Then
                ExportToXmlDphKv.otvorTargetXml()
            End If

            ' Produces the final path that the folder and client choices below use.
            ExportToXmlDphKv.PrelozDoCielovehoAdresare(False)

            'Najprv vyhodnotit okno
            Dim oFrm As New DialogStyriMoznosti("Vyberte možnosť", " ")

            If oFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Select Case oFrm.Stav
                    Case eStav.Prva
                        Dim InfoSuboru As New FileInfo(ExportToXmlDphKv.VyslednaCielovaCesta)
                        Dim Proces As New Process()
                        With Proces
                            .StartInfo.UseShellExecute = True
                            .StartInfo.FileName = InfoSuboru.DirectoryName
                            .Start()
                        End With

                    Case eStav.Druha

                        ' spustanie kontrolného programu z inštalátora
                        Dim generovanie As String
                        ' Default
                        generovanie = $"KVDPHv21={ExportToXmlDphKv.VyslednaCielovaCesta}"

                        '   od 1.7.2023 pripravená nová verzia kv
                        If ((ExportToXmlDphKv.lKontrolnyVykaz.Rok = 2023 And ExportToXmlDphKv.lKontrolnyVykaz.Mesiac > 6) Or
                            (ExportToXmlDphKv.lKontrolnyVykaz.Rok = 2023 And ExportToXmlDphKv.lKontrolnyVykaz.Kvartal > 2) Or ExportToXmlDphKv.lKontrolnyVykaz.Rok > 2023) Then
                            ' Switches to the second prefix for a report in the threshold year
                            ' with Mesiac above 6 or Kvartal above 2, or for any later year. Month
                            ' 7 or quarter 3 of that year gives KVDPHv23; month 6 or quarter 2
                            ' keeps KVDPHv21. Earlier years always keep the default.
                            generovanie = $"KVDPHv23={ExportToXmlDphKv.VyslednaCielovaCesta}"
                        End If

                        ' celkovy spustač browsera
                        ObneDor.Fw.Base.Systemove.OtvorLink("https://edane.financnasprava.sk/win/prod/install/DRSR.Win.DP.DRKlient.application?" & generovanie)

                    ' Opens the public web page without using the generated file.
                    Case eStav.Tretia
                        Systemove.OtvorLink("https://www.financnasprava.sk/")

                End Select

            End If

        End If

    End Sub

    ''' <summary>
    ''' Unlike the other RozhodniAkyXml exporters, this one has no recalculation check and no choice
    ''' dialog. It passes True to PrelozDoCielovehoAdresare, while every other call here passes
    ''' False.
    ''' </summary>
    Private Sub TlacXMLDPH_SV(lShowAfterCreate As Boolean, lAke As Integer, lNeprepisuj As Boolean)
        Dim ExportToXmlDphSV As ExportToXmlDPH_SV = New ExportToXmlDPH_SV(AplikaciaData)

        If MyBase.JeToMojPanel() Then
            ExportToXmlDphSV.SetSourceObject(Me.oTlacakParametreEcoSun.Panel)
        Else
            PripravMainKolekciu(0)
            ExportToXmlDphSV.SetSourceObject(MainCollection)
        End If

        ' lAke is 313 when called from GenerovatXML; lNeprepisuj is passed on unchanged.
        ExportToXmlDphSV.RozhodniAkyXml(lAke, lNeprepisuj)

        If lShowAfterCreate Then
            ExportToXmlDphSV.otvorTargetXml()
        End If
        ExportToXmlDphSV.PrelozDoCielovehoAdresare(True)
    End Sub

    ''' <summary>
    ''' Uses the other exporter shape, SpustitGenerovanie, OtvorXml and FinalXml, so lAke and
    ''' lNeprepisuj are not read. No dialog follows the export.
    ''' </summary>
    Private Sub TlacXMLDPH_OSS(lShowAfterCreate As Boolean, lAke As Integer, lNeprepisuj As Boolean)
        Dim ExportToXmlDPH_OSS As ExportToXmlDPH_OSS = New ExportToXmlDPH_OSS(AplikaciaData)

        If MyBase.JeToMojPanel() Then
            ExportToXmlDPH_OSS.SetSourceObject(Me.oTlacakParametreEcoSun.Panel)
        Else
            PripravMainKolekciu(0)
            ExportToXmlDPH_OSS.SetSourceObject(MainCollection)
        End If

        ' Generation has to run before OtvorXml and FinalXml, which work on its output.
        ExportToXmlDPH_OSS.SpustitGenerovanie()

        If lShowAfterCreate Then
            ExportToXmlDPH_OSS.OtvorXml()
        End If

        ExportToXmlDPH_OSS.FinalXml()
    End Sub

    ''' <summary>
    ''' Same steps as TlacXMLDPH_DP without a recalculation check. The client link uses the UZPODv14
    ''' prefix.
    ''' </summary>
    Private Sub TlacXMLUctZav(lShowAfterCreate As Boolean, lAke As Integer, lNeprepisuj As Boolean)
        Dim ExportToXmlUctZav As ExportToXmlUctZav = New ExportToXmlUctZav(AplikaciaData)

        If MyBase.JeToMojPanel() Then
            ExportToXmlUctZav.SetSourceObject(Me.oTlacakParametreEcoSun.Panel)
        Else
            PripravMainKolekciu(0)
            ExportToXmlUctZav.SetSourceObject(MainCollection)
        End If

        ExportToXmlUctZav.RozhodniAkyXml(lAke, lNeprepisuj)

        If lShowAfterCreate Then
            ExportToXmlUctZav.otvorTargetXml()
        End If

        ' Must come before the dialog, since the folder and client choices use
        ' VyslednaCielovaCesta.
        ExportToXmlUctZav.PrelozDoCielovehoAdresare(False)
        Dim oFrm As New DialogStyriMoznosti("Vyberte možnosť", " ")

        ' Cancelling, or a state other than the three handled ones, leaves the written file
        ' untouched and does nothing more.
        If oFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Select Case oFrm.Stav

                Case eStav.Prva
                    ' As in the other exporters, the shell opens the folder holding the file, not
                    ' the file itself.
                    Dim InfoSuboru As New FileInfo(ExportToXmlUctZav.VyslednaCielovaCesta)
                    Dim Proces As New Process
                    With Proces
                        .StartInfo.UseShellExecute = True
                        .StartInfo.FileName = InfoSuboru.DirectoryName
                        .Start()
                    End With
                Case eStav.Druha
                    ' celkovy spustač browsera
                    Dim generovanie As String = $"UZPODv14={ExportToXmlUctZav.VyslednaCielovaCesta}"
                    ' The link carries "UZPODv14=" followed by the raw output path.
                    ObneDor.Fw.Base.Systemove.OtvorLink("https://edane.financnasprava.sk/win/prod/install/DRSR.Win.DP.DRKlient.application?" & generovanie)
                Case eStav.Tretia
                    Systemove.OtvorLink("https://www.financnasprava.sk/")
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Exports a tDanovePriznanieVykaz through ExportToXmlDanovePriznanie. The steps are the same
    ''' as TlacXMLUctZav; only the exporter type and the DPPOv22 prefix differ.
    ''' </summary>
    Private Sub TlacXMLDPPO(lShowAfterCreate As Boolean, lAke As Integer, lNeprepisuj As Boolean)
        Dim ExportToXmlDanovePriznanie As ExportToXmlDanovePriznanie = New ExportToXmlDanovePriznanie(AplikaciaData)

        If MyBase.JeToMojPanel() Then
            ExportToXmlDanovePriznanie.SetSourceObject(Me.oTlacakParametreEcoSun.Panel)
        Else
            PripravMainKolekciu(0)
            ExportToXmlDanovePriznanie.SetSourceObject(MainCollection)
        End If

        ' GenerovatXML calls this routine with 613 as lAke.
        ExportToXmlDanovePriznanie.RozhodniAkyXml(lAke, lNeprepisuj)

        If lShowAfterCreate Then
            ExportToXmlDanovePriznanie.otvorTargetXml()
        End If
        ' Finalises the target path before the dialog reads it.
        ExportToXmlDanovePriznanie.PrelozDoCielovehoAdresare(False)
        Dim oFrm As New DialogStyriMoznosti("Vyberte možnosť", " ")

        If oFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Select Case oFrm.Stav
                Case eStav.Prva
                    Dim InfoSuboru As New FileInfo(ExportToXmlDanovePriznanie.VyslednaCielovaCesta)
                    Dim Proces As New Process
                    With Proces
                        .StartInfo.UseShellExecute = True
                        .StartInfo.FileName = InfoSuboru.DirectoryName
                        .Start()
                    End With

                Case eStav.Druha
                    ' spustanie kontrolného programu z inštalátora
                    Dim generovanie As String = ""

                    ' The empty initial value is always overwritten here, so the link always
                    ' carries "DPPOv22=" and the output path.
                    generovanie = $"DPPOv22={ExportToXmlDanovePriznanie.VyslednaCielovaCesta}"

                    ' celkovy spustač browsera
                    ObneDor.Fw.Base.Systemove.OtvorLink("https://edane.financnasprava.sk/win/prod/install/DRSR.Win.DP.DRKlient.application?" & generovanie)

                Case eStav.Tretia
                    ObneDor.Fw.Base.Systemove.OtvorLink("https://www.financnasprava.sk/")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Used for index 6013; the exporter is ExportToXmlDanovePriznanieJU and the client prefix is
    ''' DPFOBv23. The rest follows TlacXMLDPPO step for step.
    ''' </summary>
    Private Sub TlacXMLDPFOB(lShowAfterCreate As Boolean, lAke As Integer, lNeprepisuj As Boolean)
        Dim ExportToXmlDanovePriznanieJU As ExportToXmlDanovePriznanieJU = New ExportToXmlDanovePriznanieJU(AplikaciaData)

        If MyBase.JeToMojPanel() Then
            ExportToXmlDanovePriznanieJU.SetSourceObject(Me.oTlacakParametreEcoSun.Panel)
        Else
            PripravMainKolekciu(0)
            ExportToXmlDanovePriznanieJU.SetSourceObject(MainCollection)
        End If

        ' Receives 613 from GenerovatXML, not 6013, so any index-based choice inside
        ' RozhodniAkyXml sees 613.
        ExportToXmlDanovePriznanieJU.RozhodniAkyXml(lAke, lNeprepisuj)

        If lShowAfterCreate Then
            ExportToXmlDanovePriznanieJU.otvorTargetXml()
        End If
        ' Has to come before the dialog, which reads VyslednaCielovaCesta.
        ExportToXmlDanovePriznanieJU.PrelozDoCielovehoAdresare(False)
        Dim oFrm As New DialogStyriMoznosti("Vyberte možnosť", " ")

        If oFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Select Case oFrm.Stav
                Case eStav.Prva
                    Dim InfoSuboru As New FileInfo(ExportToXmlDanovePriznanieJU.VyslednaCielovaCesta)
                    Dim Proces As New Process
                    With Proces
                        .StartInfo.UseShellExecute = True
                        .StartInfo.FileName = InfoSuboru.DirectoryName
                        .Start()
                    End With

                Case eStav.Druha
                    ' spustanie kontrolného programu z inštalátora
                    Dim generovanie As String = ""

                    ' The link gets "DPFOBv23=" followed by the raw output path.
                    generovanie = $"DPFOBv23={ExportToXmlDanovePriznanieJU.VyslednaCielovaCesta}"

                    ' celkovy spustač browsera
                    ObneDor.Fw.Base.Systemove.OtvorLink("https://edane.financnasprava.sk/win/prod/install/DRSR.Win.DP.DRKlient.application?" & generovanie)

                Case eStav.Tretia
                    ObneDor.Fw.Base.Systemove.OtvorLink("https://www.financnasprava.sk/")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Used for index 6023 with ExportToXmlUctZavJU; the client prefix is UZFOv14. Otherwise it
    ''' matches TlacXMLUctZav.
    ''' </summary>
    Private Sub TlacXMLUctZavJU(lShowAfterCreate As Boolean, lAke As Integer, lNeprepisuj As Boolean)
        Dim ExportToXmlUctZavJU As ExportToXmlUctZavJU = New ExportToXmlUctZavJU(AplikaciaData)

        If MyBase.JeToMojPanel() Then
            ExportToXmlUctZavJU.SetSourceObject(Me.oTlacakParametreEcoSun.Panel)
        Else
            PripravMainKolekciu(0)
            ExportToXmlUctZavJU.SetSourceObject(MainCollection)
        End If

        ExportToXmlUctZavJU.RozhodniAkyXml(lAke, lNeprepisuj)

        If lShowAfterCreate Then
            ExportToXmlUctZavJU.otvorTargetXml()
        End If
        ' Finalises the path that the folder and client choices below use.
        ExportToXmlUctZavJU.PrelozDoCielovehoAdresare(False)
        Dim oFrm As New DialogStyriMoznosti("Vyberte možnosť", " ")

        If oFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Select Case oFrm.Stav
                Case eStav.Prva
                    Dim InfoSuboru As New FileInfo(ExportToXmlUctZavJU.VyslednaCielovaCesta)
                    Dim Proces As New Process
                    With Proces
                        .StartInfo.UseShellExecute = True
                        .StartInfo.FileName = InfoSuboru.DirectoryName
                        .Start()
                    End With

                Case eStav.Druha
                    ' spustanie kontrolného programu z inštalátora
                    Dim generovanie As String = ""

                    ' Always overwrites the empty initial value with "UZFOv14=" and the output
                    ' path.
                    generovanie = $"UZFOv14={ExportToXmlUctZavJU.VyslednaCielovaCesta}"

                    ' celkovy spustač browsera
                    ObneDor.Fw.Base.Systemove.OtvorLink("https://edane.financnasprava.sk/win/prod/install/DRSR.Win.DP.DRKlient.application?" & generovanie)

                Case eStav.Tretia
                    ObneDor.Fw.Base.Systemove.OtvorLink("https://www.financnasprava.sk/")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Combines the SpustitGenerovanie, OtvorXml and FinalXml shape of the OSS export with the
    ''' choice dialog of the other exports. lAke and lNeprepisuj are not read.
    ''' </summary>
    Private Sub TlacXMLDMV(lShowAfterCreate As Boolean, lAke As Integer, lNeprepisuj As Boolean)
        Dim ExportToXmlDmv As ExportToXmlDmv = New ExportToXmlDmv(AplikaciaData)

        If MyBase.JeToMojPanel() Then
            ExportToXmlDmv.SetSourceObject(Me.oTlacakParametreEcoSun.Panel)
        Else
            PripravMainKolekciu(0)
            ExportToXmlDmv.SetSourceObject(MainCollection)
        End If

        ExportToXmlDmv.SpustitGenerovanie()

        If lShowAfterCreate Then
            ExportToXmlDmv.OtvorXml()
        End If
        ' FinalXml runs before the dialog so that VyslednaCielovaCesta is ready for the folder and
        ' client choices.
        ExportToXmlDmv.FinalXml()
        Dim oFrm As New DialogStyriMoznosti("Vyberte možnosť", " ")

        If oFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Select Case oFrm.Stav
                Case eStav.Prva

                    Dim InfoSuboru As New FileInfo(ExportToXmlDmv.VyslednaCielovaCesta)
                    Dim Proces As New Process
                    With Proces
                        .StartInfo.UseShellExecute = True
                        .StartInfo.FileName = InfoSuboru.DirectoryName
                        .Start()
                    End With

                Case eStav.Druha
                    ' The client link carries "DMV-20=" and the output path.
                    Dim generovanie As String = $"DMV-20={ExportToXmlDmv.VyslednaCielovaCesta}"
                    ' celkovy spustač browsera
                    ObneDor.Fw.Base.Systemove.OtvorLink("https://edane.financnasprava.sk/win/prod/install/DRSR.Win.DP.DRKlient.application?" & generovanie)

                Case eStav.Tretia
                    Systemove.OtvorLink("https://www.financnasprava.sk/")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Sets a period range on Uow.ParamObjekt, then replaces MainCollection according to
    ''' ParentIndex. The result is False, with MainCollection left as it was, when the form works
    ''' over the panel and the index is not 512. DajZoznamObdobi must return at least one period;
    ''' with an empty list, zoznamObdobi(0) throws before anything is built.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
        Dim lkde As Boolean = True
        Dim zoznamUctov As List(Of String) = New List(Of String)
        Dim zoznamObdobi As List(Of Integer) = New List(Of Integer)
        ' The account list is used only by the 511 to 514 branch, but it is built on every call.
        zoznamUctov = DajZoznamUctov()
        zoznamObdobi = DajZoznamObdobi()
        Dim pocet As Integer = zoznamObdobi.Count
        ' The range runs from the first to the last period in the list. An interval of months 3 to
        ' 5 gives (3, 5), and "Vsetky" in a calendar year gives (1, 12).
        Dim param As ParametreObdobiaPreUow = New ParametreObdobiaPreUow(zoznamObdobi(0), zoznamObdobi(pocet - 1))
        ' The parameter is set on the unit of work before any collection is created on it, so
        ' collections built below see this period range.
        Uow.ParamObjekt = param

        Dim ParentObjekt As XPObjectObneDor

        If DataSpolFun.MaHodnotu(Me.BGridLookUpEditXno1.EditValue) Then
            ' EditValue is cast only after MaHodnotu confirms the lookup has a value.
            ParentObjekt = CType(Me.BGridLookUpEditXno1.EditValue, XPObjectObneDor)
            If ParentObjekt IsNot Nothing Then
                Dim kriteriumParent As CriteriaOperator = CriteriaOperator.Parse("Oid = ?   ", ParentObjekt.Oid)
            End If
        End If

        ' The same condition as in PoShowGroup, so a collection is built exactly when PoShowGroup
        ' bound the selection controls.
        If MyBase.JeToMojPanel() = False Or Me.oTlacakTree.ParentIndex = 512 Then
            Select Case Me.oTlacakTree.ParentIndex
                ' Each of these cases makes an empty XPCollectionSunDisplay of the report type on
                ' Uow and adds the single object picked in the lookup. The result is a one-item
                ' source.
                Case 110, 111, 112, 113, 115, 118
                    Me.TypCollection = GetType(tPokladnicnyDoklad)
                    Me.MainCollection = New XPCollectionSunDisplay(Uow, Me.TypCollection, False)
                    Me.MainCollection.Add(Me.BGridLookUpEditXno1.EditValue)
                Case 210, 212
                    Me.TypCollection = GetType(tBankovyDoklad)
                    Me.MainCollection = New XPCollectionSunDisplay(Uow, Me.TypCollection, False)
                    Me.MainCollection.Add(Me.BGridLookUpEditXno1.EditValue)
                Case 311, 314, 316
                    Me.TypCollection = GetType(tDphVykaz)
                    Me.MainCollection = New XPCollectionSunDisplay(Uow, Me.TypCollection, False)
                    Me.MainCollection.Add(Me.BGridLookUpEditXno1.EditValue)
                Case 312, 315, 317
                    Me.TypCollection = GetType(tKontrolnyVykaz)
                    Me.MainCollection = New XPCollectionSunDisplay(Uow, Me.TypCollection, False)
                    Me.MainCollection.Add(Me.BGridLookUpEditXno1.EditValue)
                Case 313, 318
                    Me.TypCollection = GetType(tSuhrnnyVykaz)
                    Me.MainCollection = New XPCollectionSunDisplay(Uow, Me.TypCollection, False)
                    Me.MainCollection.Add(Me.BGridLookUpEditXno1.EditValue)
                Case 323
                    Me.TypCollection = GetType(tOssVykaz)
                    Me.MainCollection = New XPCollectionSunDisplay(Uow, Me.TypCollection, False)
                    Me.MainCollection.Add(Me.BGridLookUpEditXno1.EditValue)
                Case 411, 412, 413
                    Me.TypCollection = GetType(tDennik)
                    Me.MainCollection = New XPCollectionSunDisplay(Uow, Me.TypCollection, False)
                    Me.MainCollection.Add(Me.BGridLookUpEditXno1.EditValue)
                Case 511, 512, 513, 514
                    Me.TypCollection = GetType(tHlavnaKniha)
                    Me.MainCollection = New XPCollectionSunDisplay(Uow, Me.TypCollection, False)
                    ' The general-ledger indexes do not use the lookup; they fill the collection
                    ' with rows for the checked accounts instead.
                    VypocetPohybyNaUctoch(zoznamUctov)
                Case 601
                    Me.TypCollection = GetType(tUctZavVykaz)
                    Me.MainCollection = New XPCollectionSunDisplay(Uow, Me.TypCollection, False)
                    Me.MainCollection.Add(Me.BGridLookUpEditXno1.EditValue)
                Case 613
                    Me.TypCollection = GetType(tDanovePriznanieVykaz)
                    Me.MainCollection = New XPCollectionSunDisplay(Uow, Me.TypCollection, False)
                    Me.MainCollection.Add(Me.BGridLookUpEditXno1.EditValue)
                Case 6013
                    Me.TypCollection = GetType(tDanovePriznanieVykazJU)
                    Me.MainCollection = New XPCollectionSunDisplay(Uow, Me.TypCollection, False)
                    Me.MainCollection.Add(Me.BGridLookUpEditXno1.EditValue)
                Case 971, 973
                    Me.TypCollection = GetType(tDmvVykaz)
                    Me.MainCollection = New XPCollectionSunDisplay(Uow, Me.TypCollection, False)
                    Me.MainCollection.Add(Me.BGridLookUpEditXno1.EditValue)
            End Select
        Else
            lkde = False
        End If

        Return lkde
    End Function

    '-------------------------------------------------------
    'Naplnenie hlavnej kolekcie pohybami na jednotlivych uctoch
    'Tuto metodu som predtym robil na data sete, ale to je kolosalne pomale
    '-------------------------------------------------------
    Public Sub VypocetPohybyNaUctoch(lZoznamUctov As List(Of String))

        ' Loads tHlavnaKniha rows whose account code is in the given list into MainCollection,
        ' ordered by account code. The collection must already exist, which PripravMainKolekciu
        ' ensures. An empty list adds nothing.
        Dim hkatemp As tHlavnaKniha

        Dim queryTemp As XPQuery(Of tHlavnaKniha) = New XPQuery(Of tHlavnaKniha)(Uow)
        ' XPO turns this query into one server query that filters by account code, sorts, and
        ' returns only Oids, without loading full objects.
        Dim queryhk = From a In queryTemp
                      Where lZoznamUctov.Contains(a.Ucet.Ucet)
                      Order By a.Ucet.Ucet
                      Select a.Oid

        ' Each Oid is loaded with its own FindObject on Uow. The number of lookups equals the
        ' number of matching rows, and the collection keeps the account order of the query.
        For Each oidTemp In queryhk.ToList
            hkatemp = Uow.FindObject(Of tHlavnaKniha)(CriteriaOperator.Parse("Oid = ?", oidTemp))
            MainCollection.Add(hkatemp)
        Next oidTemp


    End Sub
    ''' <summary>
    ''' For tree Index 511 to 514 the check passes at once, because those use account selection
    ''' instead of the lookup. Any other index outside panel mode needs a lookup value; otherwise a
    ''' warning is shown and False returned.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        If Me.oTlacakTree.Index = 511 Or Me.oTlacakTree.Index = 512 Or Me.oTlacakTree.Index = 513 Or Me.oTlacakTree.Index = 514 Then
            Return True
        End If
        If Not MyBase.JeToMojPanel() Then
            If Not DataSpolFun.MaHodnotu(Me.BGridLookUpEditXno1.EditValue) Then
                Info.Vystraha("Vyberte doklad, pre ktorý sa bude generovať výstupný súbor.")
                Return False
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' An item is taken when it is checked, or when no item is checked at all, in which case every
    ''' item is taken. Items A, B, C with B checked give [B]; with none checked they give [A, B, C].
    ''' </summary>
    Private Function DajZoznamUctov() As List(Of String)
        Dim lZoznamUctov As List(Of String) = New List(Of String)
        Dim vyberUcet As String
        For Each ucet In Me.BCheckedComboBoxEditUcet.Properties.Items
            ' CheckState is converted to Boolean, so both Checked and Indeterminate count as
            ' selected and Unchecked does not.
            If ucet.CheckState Or Me.BCheckedComboBoxEditUcet.Properties.GetItems.GetCheckedValues.Count = 0 Then
                vyberUcet = ucet.Value.ToString()
                ' Skips blank values, so the empty placeholder item that PoShowGroup adds when
                ' there are no accounts never reaches the list.
                If Not String.IsNullOrEmpty(vyberUcet) Then
                    lZoznamUctov.Add(vyberUcet)
                End If
            End If
        Next
        Return lZoznamUctov
    End Function

    ''' <summary>
    ''' Turns the period panel's selection mode into a list of period numbers. PripravMainKolekciu
    ''' uses only the first and last entries, so the list is expected to be ascending and not empty.
    ''' </summary>
    Private Function DajZoznamObdobi() As List(Of Integer)
        Dim lZoznamObdobi As List(Of Integer) = New List(Of Integer)

        Select Case Me.UPanelVyberObdobia1.GetSposobVyberuObdobia
            Case uPanelVyberObdobia.eSposobVyberuObdobia.Aktualne, uPanelVyberObdobia.eSposobVyberuObdobia.Vybrane
                lZoznamObdobi.Add(Me.UPanelVyberObdobia1.VybraneObdobie)

            Case uPanelVyberObdobia.eSposobVyberuObdobia.Vsetky
                ' A calendar year always gives periods 1 to 12; any other year gives 1 to its
                ' PocetObdobi.
                If Me.Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then

                    For i As Integer = 1 To 12
                        lZoznamObdobi.Add(i)
                    Next i

                Else
                    Dim PocetObdobi As Integer
                    PocetObdobi = Me.Uow.AplikaciaData.ROT.AppRok.PocetObdobi

                    For i As Integer = 1 To PocetObdobi
                        lZoznamObdobi.Add(i)
                    Next
                End If
            Case uPanelVyberObdobia.eSposobVyberuObdobia.Interval
                Dim od, do_ As Integer

                If Me.Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                    ' A calendar interval uses only the month of each date. A start in month 3 and
                    ' an end in month 5 give 3, 4, 5, and an end month below the start month adds
                    ' nothing.
                    od = Me.UPanelVyberObdobia1.VybranyIntervalOd.Month
                    do_ = Me.UPanelVyberObdobia1.VybranyIntervalDo.Month
                    For i As Integer = od To do_
                        lZoznamObdobi.Add(i)
                    Next
                Else
                    Dim ObdobieOd, ObdobieDo As Integer
                    ' In a non-calendar year each date is converted to a period. If either
                    ' conversion fails, the list returned is still empty.
                    If Me.Uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(Me.UPanelVyberObdobia1.VybranyIntervalOd, ObdobieOd) = False Then
                        Return lZoznamObdobi
                    End If
                    If Me.Uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(Me.UPanelVyberObdobia1.VybranyIntervalDo, ObdobieDo) = False Then
                        Return lZoznamObdobi
                    End If
                    For i As Integer = ObdobieOd To ObdobieDo
                        lZoznamObdobi.Add(i)
                    Next i
                End If
            Case Else
                ' Any other mode falls back to the single selected period, as "Aktualne" and
                ' "Vybrane" do.
                lZoznamObdobi.Add(Me.UPanelVyberObdobia1.VybraneObdobie)
        End Select

        Return lZoznamObdobi
    End Function

    ''' <summary>
    ''' For indexes 110, 117 and 118 only documents whose Pokladna is not Devizova stay in the
    ''' report; for 115 only Devizova ones stay. The current DataSource may hold tPokladnicnyDoklad
    ''' or tPokladnicnyDokladPol, and line items are replaced by their parent document. Any other
    ''' index leaves DataSource as it is.
    ''' </summary>
    Public Overrides Sub UpravDataSource()
        ' Created on the report's own unit of work, so the added objects belong to the same
        ' session as the report.
        Dim NovaCollection As New XPCollectionSunDisplay(rpt.rpt.uow, GetType(tPokladnicnyDoklad), False)
        Select Case Me.oTlacakTree.ParentIndex
            Case 110, 117, 118

                ' The cast requires DataSource to be an XPCollectionSunDisplay; the class type
                ' then decides whether to walk documents or line items.
                If CType(rpt.rpt.DataSource, XPCollectionSunDisplay).ObjectClassInfo.ClassType Is GetType(tPokladnicnyDoklad) Then
                    For Each PokladnicnyDoklad As tPokladnicnyDoklad In rpt.rpt.DataSource
                        If PokladnicnyDoklad.Pokladna.Devizova Then
                        Else
                            NovaCollection.Add(PokladnicnyDoklad)
                        End If
                    Next
                ElseIf CType(rpt.rpt.DataSource, XPCollectionSunDisplay).ObjectClassInfo.ClassType Is GetType(tPokladnicnyDokladPol) Then
                    For Each PokladnicnyDokladPol As tPokladnicnyDokladPol In rpt.rpt.DataSource
                        If PokladnicnyDokladPol.PokladnaDoklad.Pokladna.Devizova Then
                        Else
                            NovaCollection.Add(PokladnicnyDokladPol.PokladnaDoklad)
                        End If
                    Next
                End If
                ' The message only informs; DataSource is still replaced, even by an empty
                ' collection.
                If NovaCollection.Count = 0 Then Info.Oznam("Vybrané doklady sú v cudzej mene.")
                rpt.rpt.DataSource = NovaCollection
            Case 115
                If CType(rpt.rpt.DataSource, XPCollectionSunDisplay).ObjectClassInfo.ClassType Is GetType(tPokladnicnyDoklad) Then
                    For Each PokladnicnyDoklad As tPokladnicnyDoklad In rpt.rpt.DataSource
                        If PokladnicnyDoklad.Pokladna.Devizova Then
                            NovaCollection.Add(PokladnicnyDoklad)
                        End If
                    Next
                ElseIf CType(rpt.rpt.DataSource, XPCollectionSunDisplay).ObjectClassInfo.ClassType Is GetType(tPokladnicnyDokladPol) Then
                    For Each PokladnicnyDokladPol As tPokladnicnyDokladPol In rpt.rpt.DataSource
                        If PokladnicnyDokladPol.PokladnaDoklad.Pokladna.Devizova Then
                            NovaCollection.Add(PokladnicnyDokladPol.PokladnaDoklad)
                        End If
                    Next
                End If
                ' Same as above for the opposite filter: an empty result is reported and then
                ' still set as the data source.
                If NovaCollection.Count = 0 Then Info.Oznam("Vybrané doklady nie sú v cudzej mene.")
                rpt.rpt.DataSource = NovaCollection

        End Select
    End Sub

    ''' <summary>
    ''' Runs the base PoShowGroup, then prepares the controls for the current index. Lookups are
    ''' bound to a new UnitOfWorkEcoSun, which PripravMainKolekciu later uses for its collections.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        Dim query As XPQuery(Of tHlavnaKniha) = New XPQuery(Of tHlavnaKniha)(Uow)
        Dim ItemSource As XPServerCollectionSourceSun
        Dim KriteriumParent As CriteriaOperator
        MyBase.PoShowGroup()

        ' Replacing Uow here means that objects shown and picked in the lookups belong to this
        ' unit of work.
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

        ' Indexes without a case here keep whatever caption the layout item already has.
        Select Case Me.oTlacakTree.ParentIndex
            Case 110, 111, 112, 113, 115, 118
                LayoutControlItemPuVykaz.Text = "Výber pokladničného dokladu"
            Case 210, 212
                LayoutControlItemPuVykaz.Text = "Výber bankového dokladu"
            Case 311, 314, 316
                LayoutControlItemPuVykaz.Text = "Výber DPH výkazu"
            Case 312, 315, 317
                LayoutControlItemPuVykaz.Text = "Výber Kontrolného výkazu"
            Case 313, 318
                LayoutControlItemPuVykaz.Text = "Výber Súhrnného výkazu"
            Case 323
                LayoutControlItemPuVykaz.Text = "Výber Oss výkazu"
            Case 411, 412, 413
                LayoutControlItemPuVykaz.Text = "Výber denníkovej položky"
            Case 511, 512, 513, 514
                LayoutControlItemPuVykaz.Text = "Výber účtu hlavnej knihy"
            Case 601
                LayoutControlItemPuVykaz.Text = "Výber Účtovnej závierky"
            Case 973
                LayoutControlItemPuVykaz.Text = "Výber DzMV"
        End Select

        ' By default the document lookup is shown and the account and period controls are hidden;
        ' the 511 to 514 case below reverses this.
        Me.LayoutControlItemPuVykaz.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Me.BLayoutControlItemUcet.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.BLayoutControlItemVyberObdobia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        ' Must match the condition in PripravMainKolekciu. Over the caller's panel, with an index
        ' other than 512, no lookup is bound.
        If MyBase.JeToMojPanel() = False Or Me.oTlacakTree.ParentIndex = 512 Then

            KriteriumParent = Nothing
            ItemSource = Nothing

            Select Case Me.oTlacakTree.ParentIndex
                Case 110, 111, 112, 113, 115, 118
                    ' KriteriumParent is Nothing, so the server-mode source lists all objects of
                    ' the type. The lookup shows Popis and the listed columns.
                    ItemSource = New XPServerCollectionSourceSun(Uow, GetType(tPokladnicnyDoklad), KriteriumParent, False)
                    SpolFun.BindXpoGridLookup(Me.BGridLookUpEditXno1, "Popis", ItemSource, String.Empty, New String() {"CisloDokladu", "Datum", "Pokladna.Cislo", "DruhDokladu.Druh", "Prijem", "Vydaj"}, Nothing, 0, "")

                Case 210, 212
                    ItemSource = New XPServerCollectionSourceSun(Uow, GetType(tBankovyDoklad), KriteriumParent, False)
                    SpolFun.BindXpoGridLookup(Me.BGridLookUpEditXno1, "Popis", ItemSource, String.Empty, New String() {"CisloDokladu", "Datum", "Banka.Cislo", "DruhDokladu.Druh", "Kredit", "Debet"}, Nothing, 0, "")

                Case 311, 314, 316
                    ItemSource = New XPServerCollectionSourceSun(Uow, GetType(tDphVykaz), KriteriumParent, False)
                    SpolFun.BindXpoGridLookup(Me.BGridLookUpEditXno1, "Popis", ItemSource, String.Empty, New String() {"Popis", "Rok", "DanovaPovinnost"}, Nothing, 0, "")

                Case 312, 315, 317
                    ItemSource = New XPServerCollectionSourceSun(Uow, GetType(tKontrolnyVykaz), KriteriumParent, False)
                    SpolFun.BindXpoGridLookup(Me.BGridLookUpEditXno1, "Popis", ItemSource, String.Empty, New String() {"Popis", "Rok"}, Nothing, 0, "")

                Case 313, 318
                    ItemSource = New XPServerCollectionSourceSun(Uow, GetType(tSuhrnnyVykaz), KriteriumParent, False)
                    SpolFun.BindXpoGridLookup(Me.BGridLookUpEditXno1, "Popis", ItemSource, String.Empty, New String() {"Popis", "Rok"}, Nothing, 0, "")

                Case 323
                    ItemSource = New XPServerCollectionSourceSun(Uow, GetType(tOssVykaz), KriteriumParent, False)
                    SpolFun.BindXpoGridLookup(Me.BGridLookUpEditXno1, "Popis", ItemSource, String.Empty, New String() {"Popis", "Rok"}, Nothing, 0, "")

                Case 411, 412, 413
                    ItemSource = New XPServerCollectionSourceSun(Uow, GetType(tDennik), KriteriumParent, False)
                    SpolFun.BindXpoGridLookup(Me.BGridLookUpEditXno1, "Popis", ItemSource, String.Empty, New String() {"CisloDokladu", "Polozka", "DruhDokladu.Druh", "MaDat", "Dal"}, Nothing, 0, "")

                Case 511, 512, 513, 514
                    Me.LayoutControlItemPuVykaz.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    Me.BLayoutControlItemUcet.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Me.BLayoutControlItemVyberObdobia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    ' Collects distinct non-empty account codes from the general-ledger rows; the
                    ' code then sorts them on the client before adding them to the combo.
                    Dim qTemp = From hk In query
                                Where hk.Ucet IsNot Nothing AndAlso (Not String.IsNullOrEmpty(hk.Ucet.Ucet))
                                Group By hk.Ucet Into hkg = Group
                                Select Ucet = Ucet.Ucet
                                Distinct

                    For Each ucet In qTemp.ToList.OrderBy(Function(x) x)
                        If Not String.IsNullOrEmpty(ucet) Then Me.BCheckedComboBoxEditUcet.Properties.Items.Add(ucet)
                    Next
                    ' When there are no accounts, a single empty item is added so the combo has an
                    ' entry; DajZoznamUctov skips it.
                    If Me.BCheckedComboBoxEditUcet.Properties.Items.Count = 0 Then
                        'Default
                        Me.BCheckedComboBoxEditUcet.Properties.Items.Add(String.Empty)
                    End If

                    ' When a panel is present, the account of its first selected row, or of the
                    ' focused row if nothing is selected, is pre-checked. This requires the panel
                    ' rows to be tHlavnaKniha and their account code to be among the items added
                    ' above.
                    If Me.oTlacakParametreEcoSun.Panel IsNot Nothing Then
                        Dim silent As tHlavnaKniha
                        If Me.oTlacakParametreEcoSun.Panel.GridView.GetSelectedRows.Count = 0 Then
                            silent = CType(Me.oTlacakParametreEcoSun.Panel.GridView.GetRow(Me.oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle), tHlavnaKniha)
                        Else
                            silent = CType(Me.oTlacakParametreEcoSun.Panel.GridView.GetRow(Me.oTlacakParametreEcoSun.Panel.GridView.GetSelectedRows(0)), tHlavnaKniha)
                        End If

                        Dim someInt As Integer = Me.BCheckedComboBoxEditUcet.Properties.GetItems.IndexOf(silent.Ucet.Ucet)
                        Dim item As DevExpress.XtraEditors.Controls.CheckedListBoxItem = Me.BCheckedComboBoxEditUcet.Properties.GetItems(someInt)
                        item.CheckState = CheckState.Checked
                    End If

                Case 601
                    ItemSource = New XPServerCollectionSourceSun(Uow, GetType(tUctZavVykaz), KriteriumParent, False)
                    SpolFun.BindXpoGridLookup(Me.BGridLookUpEditXno1, "Popis", ItemSource, String.Empty, New String() {"Popis", "ObdobieOd", "ObdobieDo"}, Nothing, 0, "")

                Case 973
                    ItemSource = New XPServerCollectionSourceSun(Uow, GetType(tDmvVykaz), KriteriumParent, False)
                    SpolFun.BindXpoGridLookup(Me.BGridLookUpEditXno1, "Popis", ItemSource, String.Empty, New String() {"Popis", "ObdobieOd", "ObdobieDo"}, Nothing, 0, "")
            End Select
        Else
            ' In panel mode only the lookup's content is hidden, while its layout item stays
            ' visible as set above.
            LayoutControlItemPuVykaz.ContentVisible = False
        End If
    End Sub

End Class
End Namespace
