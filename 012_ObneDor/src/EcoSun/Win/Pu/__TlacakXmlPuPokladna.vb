' Runs a print-dialog node that either exports a DPH statement or a control statement to XML, or
' prepares one of four fixed reports, chosen by the tree node's ParentIndex. PoShowGroup creates
' the unit of work and binds the lookup of statements. Validator then requires a pick unless the
' caller's panel supplies the data, and Tlac sends the work to the XML exporters or to
' PripravReport. JeToMojPanel decides throughout whether the source is the caller's panel or the
' single record picked in BGridLookUpEditXno1. PripravMainKolekciu uses the Uow created in
' PoShowGroup, so PoShowGroup has to run first.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Form
Imports ObneDor.Fw.Form.Cols.KonsMetab
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pu
Public Class __TlacakXmlPuPokladna
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Read from the application object when the instance is created; both XML exporters are
    ''' constructed with it.
    ''' </summary>
    Private AplikaciaData As AplikaciaData = oAplikaciaWin.AplikaciaData

    Private criteriaVPP As CriteriaOperator
    Private noRecord As Boolean
    Private sortProp As New SortingCollection
    Private suffixRok As String = String.Empty
    Public Sub New()
        ' Initialize Components
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Switches the dialog to report printing and points the temporary directory at the predefined
    ''' edit directory from the application's path settings.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)

        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' Initialize Components
        InitializeComponent()
        TypTlacenia = eTypTlaceniaTlacak.Report
        tempDirectory = AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Edit, EnumDefDir.Predvoleny)
    End Sub

    Public Overrides Sub PripravParametreReportu(ByVal odkial As ObneDor.EcoSun.Win.eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)
    End Sub

    Public Overrides Function Tlac(ByVal odkial As ObneDor.EcoSun.Win.eGroupNastavenieTlace, ByVal cotlacim As ObneDor.EcoSun.Win.eTypTlace) As Boolean
        ' Everything depends on the base Tlac succeeding, yet the function returns True either
        ' way, so callers never see a base failure.
        If MyBase.Tlac(odkial, cotlacim) Then

            ' For the four report nodes the data source is settled first. With the caller's panel
            ' the print origin is reset to Nedefinovane; otherwise the picked record is loaded
            ' into MainCollection before PripravReport runs.
            If oTlacakTree.Index = 314 Or oTlacakTree.Index = 315 Or oTlacakTree.Index = 316 Or oTlacakTree.Index = 317 Then

                If JeToMojPanel() Then

                    OdkialTlacim = eGroupNastavenieTlace.Nedefinovane

                Else
                    PripravMainKolekciu(odkial)
                End If
            End If
            ' Parents 311 to 313 go through GenerovatXML, and each of 314 to 317 maps to a fixed
            ' report name titled with the node's name.
            Select Case oTlacakTree.ParentIndex

                Case 311, 312, 313
                    GenerovatXML()

                Case 314 ' "RPT_PU_DPDph"
                    PripravReport("RPT_PU_DPDph", oTlacakTree.NodeNazov)
                Case 315 ' "RPT_PU_KVDph"
                    PripravReport("RPT_PU_KVDph", oTlacakTree.NodeNazov)
                Case 316 ' "RPT_PU_DPDph_s"
                    PripravReport("RPT_PU_DPDph_s", oTlacakTree.NodeNazov)
                Case 317 ' "RPT_PU_KVDph_s"
                    PripravReport("RPT_PU_KVDph_s", oTlacakTree.NodeNazov)
            End Select
        End If

        Return True
    End Function

    Private Sub TlacakVykazySP_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub GenerovatXML()

        ' Picks the exporter by ParentIndex: 111 builds the DPH statement XML and 112 the control
        ' statement, while any other value produces nothing. Both calls ask to open the file after
        ' it is created.
        Select Case oTlacakTree.ParentIndex
            Case 111 ' Výkaz DPH
                TlacXMLDPH_DP(True, 111, False)

            Case 112 'kontrolný výkaz DPH
                TlacXMLDPH_KV(True, 112, False)
        End Select
    End Sub

    ''' <summary>
    ''' Order matters here. The source object is set before RozhodniAkyXml generates the file, and
    ''' the file is shown, when asked, before PrelozDoCielovehoAdresare runs.
    ''' </summary>
    Private Sub TlacXMLDPH_DP(ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer, ByVal lNeprepisuj As Boolean)

        Dim ExportToXML As New ExportToXmlDPH_DP(AplikaciaData)


        If JeToMojPanel() Then
            ExportToXML.SetSourceObject(oTlacakParametreEcoSun.Panel)

        Else
            ' The result of PripravMainKolekciu is not checked here, so this relies on Validator
            ' having already required a pick.
            PripravMainKolekciu(eGroupNastavenieTlace.Nedefinovane)
            ExportToXML.SetSourceObject(MainCollection)
        End If

        'GENEROVANIE
        ExportToXML.RozhodniAkyXml(lAke, lNeprepisuj)
        'SHOW
        If lShowAfterCreate Then
            ExportToXML.otvorTargetXml()

        End If

        'EXPORT
        ExportToXML.PrelozDoCielovehoAdresare(True)


    End Sub

    ''' <summary>
    ''' Mirrors TlacXMLDPH_DP step for step and differs only in using the control statement
    ''' exporter.
    ''' </summary>
    Private Sub TlacXMLDPH_KV(ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer, ByVal lNeprepisuj As Boolean)

        Dim ExportToXML As New ExportToXmlDPH_KV(AplikaciaData)


        If JeToMojPanel() Then
            ExportToXML.SetSourceObject(oTlacakParametreEcoSun.Panel)
        Else
            PripravMainKolekciu(eGroupNastavenieTlace.Nedefinovane)
            ExportToXML.SetSourceObject(MainCollection)
        End If


        'GENEROVANIE
        ExportToXML.RozhodniAkyXml(lAke, lNeprepisuj)
        'SHOW
        If lShowAfterCreate Then
            ExportToXML.otvorTargetXml()

        End If

        'EXPORT
        ExportToXML.PrelozDoCielovehoAdresare(True)


    End Sub

    ''' <summary>
    ''' When the panel supplies the data or nothing is picked, this returns True and leaves
    ''' MainCollection untouched. It returns False only when the cast of the picked value gives
    ''' Nothing.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(ByVal odkial As Int32) As Boolean
        Dim VratHodnotu As Boolean = True
        If Not JeToMojPanel() Then
            If BGridLookUpEditXno1.EditValue IsNot Nothing Then

                Dim lxpoBase As XPObjectObneDor = CType(BGridLookUpEditXno1.EditValue, XPObjectObneDor)

                If lxpoBase Is Nothing = False Then

                    Dim laFilter As CriteriaOperator = CriteriaOperator.Parse("Oid = ?   ", lxpoBase.Oid)

                    ' Parents 111 and 113 map to tDphVykaz, and 112 and 114 to tKontrolnyVykaz;
                    ' any other index keeps whatever TypCollection already holds.
                    Select Case oTlacakTree.ParentIndex

                        Case 111, 113
                            TypCollection = GetType(tDphVykaz)
                        Case 112, 114
                            TypCollection = GetType(tKontrolnyVykaz)
                    End Select

                    ' The collection is built on the Uow from PoShowGroup and holds just the
                    ' picked record. For example, picking the statement with Oid 5 gives a
                    ' one-item collection containing that object.
                    MainCollection = New XPCollectionSunDisplay(Uow,
                                                     TypCollection,
                                                     False)

                    MainCollection.Add(BGridLookUpEditXno1.EditValue)

                Else
                    VratHodnotu = False
                End If
            End If
        End If
        Return VratHodnotu
    End Function

    Public Overrides Function Validator() As Boolean
        ' Only the lookup path needs a pick; when the caller's panel is the source, validation
        ' passes.
        If Not JeToMojPanel() Then
            If DataSpolFun.MaHodnotu(BGridLookUpEditXno1.EditValue) = False Then

                Info.Vystraha("Vyberte doklad, pre ktorý sa bude generovať výstupný súbor.")
                Return False

            End If
        End If
        Return True
    End Function

    Public Overrides Sub PoShowGroup()

        MyBase.PoShowGroup()
        ' A new unit of work is created on each showing. The lookup source below and
        ' PripravMainKolekciu both use it, so the picked record belongs to the same session as the
        ' collection it is added to.
        Uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

        Select Case oTlacakTree.ParentIndex

            Case 111
                LayoutControlItemPuVykaz.Text = "Výber DPH výkazu"
            Case 112
                LayoutControlItemPuVykaz.Text = "Výber kontrolného výkazu"

        End Select


        If Not JeToMojPanel() Then

            ' With a Nothing filter, the server-side source lists every record of the type.
            Dim laFilter As CriteriaOperator = Nothing

            Dim collsource As XPServerCollectionSourceSun = Nothing

            Select Case oTlacakTree.ParentIndex

                Case 111
                    collsource = New XPServerCollectionSourceSun(Uow,
                                                                               GetType(tDphVykaz),
                                                                               laFilter,
                                                                               False)


                    ' The editor displays Popis, and the drop-down lists Popis, Rok and
                    ' DanovaPovinnost; the control statement lookup below omits DanovaPovinnost.
                    SpolFun.BindXpoGridLookup(BGridLookUpEditXno1, "Popis", collsource, String.Empty, {"Popis", "Rok", "DanovaPovinnost"})

                Case 112
                    collsource = New XPServerCollectionSourceSun(Uow,
                                                                               GetType(tKontrolnyVykaz),
                                                                               laFilter,
                                                                               False)


                    SpolFun.BindXpoGridLookup(BGridLookUpEditXno1, "Popis", collsource, String.Empty, {"Popis", "Rok"})

            End Select

        Else
            ' With the caller's panel as the source there is nothing to pick, so the lookup's
            ' content is hidden.
            LayoutControlItemPuVykaz.ContentVisible = False
        End If

    End Sub

End Class
End Namespace
