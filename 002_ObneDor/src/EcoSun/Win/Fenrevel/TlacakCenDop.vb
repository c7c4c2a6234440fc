' Prints tDokladCD documents through the EcoSun report pipeline. PoShowGroup binds a lookup to all
' tDokladCD records on a fresh unit of work. Validator can demand a selection. Tlac calls the base
' print, then PripravMainKolekciu narrows the main collection to the chosen record by Oid, and for
' parent node 271 it builds the RPT_FENREVEL_CenDop report. ChcemPridatVlastne registers the same
' report name for user-defined layouts. Branches are keyed on the tree node's Index and
' ParentIndex, so any new node number needs a case in each method.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Data.Nastavenia
Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakCenDop
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
    End Sub

    Private Class ReportHelperEcoSunCenDop
        Inherits ReportHelperEcoSun
        Public Sub New(lTlacakBase As TlacakBase, lZoznamID() As eIDTlacitka)
            MyBase.New(lTlacakBase, lZoznamID)

        End Sub

    End Class
    ''' <summary>
    ''' Returns True whenever the base Tlac succeeds, even if no report is prepared. If the base
    ''' fails, the function ends without a Return and gives False.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        Dim ReportHelper = New ReportHelperEcoSunCenDop(Me, {eIDTlacitka.Tlac})
        ' The temporary directory is resolved before printing so later report steps can write to
        ' it.
        tempDirectory = oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Docasny_adresar, EnumDefDir.Docasny)
        'nastavenia pre vsetky metody v zozname reportov 
        Dim ReportParObj = New ReportParObjEcoSun With {.typReportu = GetType(rptCenDop), .RozlozenieReportu = oTlacakTree.NazovRepxVlastne, .ParamTagRep = Nothing, .TypDokladu = eUdalostZaznamuTyp.TlacCenDop}

        'tu by som mal spustit metodu z tlacBase 
        If MyBase.Tlac(odkial, cotlacim) Then
            ' The report is prepared only when collection setup succeeds and the node's parent is
            ' 271; other parents print nothing here.
            If PripravMainKolekciu(odkial) Then
                Select Case oTlacakTree.ParentIndex
                    Case 271 ' TU SU BEZNE FORMULARE ktore maju vlastne REPX 
                        PripravReport("RPT_FENREVEL_CenDop", oTlacakTree.NodeNazov, Nothing, Nothing, ReportParObj, ReportHelper, False)
                End Select
            End If
            Return True
        End If
    End Function

    Public Overrides Sub ChcemPridatVlastne()
        ' In the Okopirujem state no custom layout is added.
        If oTlacakTree.TypStav <> eTypStav.Okopirujem Then
            Select Case oTlacakTree.ParentIndex
                Case 271 ' TU SU BEZNE FORMULARE ktore maju vlastne REPX 
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_CenDop")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Starts from the base result. When the dialog is its own panel, or the base returns False,
    ''' the result is True without touching the collection.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
        PripravMainKolekciu = MyBase.PripravMainKolekciu(odkial)
        If PripravMainKolekciu Then
            If Not JeToMojPanel() Then
                If BGridLookUpEditRegistracnyList.EditValue IsNot Nothing Then

                    Dim RegiscomboVibraty = CType(BGridLookUpEditRegistracnyList.EditValue, XPObjectObneDor)
                    If RegiscomboVibraty IsNot Nothing Then
                        ' The ? placeholder is bound to the selected record's Oid, so the
                        ' collection holds at most that single document.
                        Dim PeOvystupCriteria As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", RegiscomboVibraty.Oid)
                        ' Switches the type only for Index 271; any other index keeps the
                        ' inherited TypCollection.
                        If oTlacakTree.Index = 271 Then TypCollection = GetType(tDokladCD)
                        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, PeOvystupCriteria)
                    Else
                        PripravMainKolekciu = False
                    End If
                End If
            Else
                PripravMainKolekciu = True
            End If
        Else
            PripravMainKolekciu = True
        End If
    End Function

    Public Overrides Function Validator() As Boolean
        If Not JeToMojPanel() Then
            ' The selection is required only for node 101; every other node passes validation.
            If oTlacakTree.Index = 101 Then
                If Not DataSpolFun.MaHodnotu(BGridLookUpEditRegistracnyList.EditValue) Then
                    Info.Vystraha("Vyberte doklad, pre ktorý sa bude generovať výstupný súbor.")
                    Return False
                End If
            End If
        End If
        Return True
    End Function

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        If Not JeToMojPanel() Then
            ' The new unit of work is stored in Uow, so the lookup source and the later
            ' MainCollection in PripravMainKolekciu share it.
            Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
            If oTlacakTree.ParentIndex = 271 Then
                Dim ZobrJednotka As DevExpress.Data.Filtering.CriteriaOperator = Nothing

                ' A Nothing criteria leaves the server-mode source unfiltered, listing every
                ' tDokladCD.
                Dim SourceRegisprkom As New XPServerCollectionSourceSun(Uow, GetType(tDokladCD), ZobrJednotka, False)
                ' The lookup displays Cislo and shows Cislo and Organizacia.Nazov as columns; its
                ' EditValue is the object cast in PripravMainKolekciu.
                SpolFun.BindXpoGridLookup(BGridLookUpEditRegistracnyList, "Cislo", SourceRegisprkom, "", {"Cislo", "Organizacia.Nazov"}, Nothing, 0, "")
            End If
        End If
    End Sub

End Class
End Namespace
