' Lets the user pick one tVzajomnyZapocet record and print it with one of two report layouts.
' PoShowGroup runs first: it creates the unit of work and fills the lookup with every record.
' Validator then requires a pick, and Tlac calls PripravMainKolekciu, which narrows MainCollection
' to the picked record. Tlac then prepares the report that matches oTlacakTree.ParentIndex. The
' calls share Uow, TypCollection, MainCollection and oTlacakTree.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraReports.UI


Namespace EcoSun.Win.Fenrevel
Public Class TlacakVzajomnyZapocet
    Inherits TlacakEcoSun
    ''' <summary>
    ''' Only the parameterless constructor fills this, and only when GetIndex is 221; otherwise it
    ''' stays Nothing.
    ''' </summary>
    Private ParaTlaDoklo As tParTlacVzajomnyZapocet

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Inicializacia()
    End Sub
    Private Sub Inicializacia()
        If Me.GetIndex = 221 Then
            ParaTlaDoklo = CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacVzajomnyZapocet
        End If

    End Sub

    ''' <summary>
    ''' Unlike the parameterless constructor, this one does not call Inicializacia, so ParaTlaDoklo
    ''' is left as Nothing.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)

        ' This call is required by the designer.
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        ' Add any initialization after the InitializeComponent() call.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The result is True even when the base Tlac or the collection preparation fails and no report
    ''' is prepared.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        Dim oReportHelper = New ReportHelperEcoSun(Me, {eIDTlacitka.rb_RozvrhOdstavok})
        tempDirectory = oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(ObneDor.Fw.Base.Cesty.eTypDefault.TempDirKam, ObneDor.Fw.Base.EnumDefDir.Vytvorit)
        'Priprava parametrov reportu
        Dim oParReportObject = New ReportParObjEcoSun
        With oParReportObject
            .idTlace = CType(oTlacakTree.ParentIndex, Integer)
            .Pomcriteria = Nothing
            .typReportu = GetType(rptVzajomnyZapocet)
            .RozlozenieReportu = oTlacakTree.NazovRepxVlastne
            .ParamTagRep = Nothing
        End With

        ' The report is prepared only when both the base print step and PripravMainKolekciu
        ' succeed. A ParentIndex other than 221 or 223 matches no case and prepares nothing.
        If MyBase.Tlac(odkial, cotlacim) Then

            If PripravMainKolekciu(odkial) Then
                Select Case oTlacakTree.ParentIndex
                    Case 221
                        Me.PripravReport("RPT_FENREVEL_VZZAP", oTlacakTree.NodeNazov, Nothing, Nothing, oParReportObject, oReportHelper, False)
                    Case 223
                        Me.PripravReport("RPT_FENREVEL_VZZAP_EN", oTlacakTree.NodeNazov, Nothing, Nothing, oParReportObject, oReportHelper, False)
                End Select
            End If
        End If
        Return True
    End Function


    Public Overrides Sub ChcemPridatVlastne()
        If Not (oTlacakTree.TypStav = eTypeStavVlastnehoReportu.VsetkyReporty) Then
            Select Case oTlacakTree.ParentIndex
                Case 221
                    Me.PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_VZZAP")
                Case 223
                    Me.PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_VZZAP_EN")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' A False from the base call is turned into True. The JeToMojPanel branch also returns True
    ''' without building a collection. Example: the base returns True, it is not JeToMojPanel, and
    ''' the lookup is empty; ret stays True and MainCollection is left unchanged.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
        Dim ret = MyBase.PripravMainKolekciu(odkial)

        If (ret) Then
            If Not (JeToMojPanel()) Then

                If Me.BGridLookUpEditRegistracnyList.EditValue IsNot Nothing Then
                    Dim oRozpocet As XPObjectObneDor = DirectCast(Me.BGridLookUpEditRegistracnyList.EditValue, XPObjectObneDor)
                    If oRozpocet IsNot Nothing Then
                        Dim mCriteria As CriteriaOperator
                        ' Filtering on the picked record's Oid keeps MainCollection to that single
                        ' record.
                        mCriteria = CriteriaOperator.Parse("Oid = ?", oRozpocet.Oid)
                        TypCollection = GetType(tVzajomnyZapocet)
                        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, mCriteria)
                    Else
                        ret = False
                    End If
                End If
            Else
                ret = True
            End If
        Else
            ret = True
        End If

        Return ret

    End Function


    Public Overrides Function Validator() As Boolean
        If Not (JeToMojPanel()) Then
            ' This check is skipped when JeToMojPanel is True.
            If Not DataSpolFun.MaHodnotu(Me.BGridLookUpEditRegistracnyList.EditValue) Then
                Info.Vystraha("Vyberte doklad, pre ktorý sa bude generovať výstupný súbor.")
                Return False
            End If
        End If
        Return True
    End Function

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        If Not (JeToMojPanel()) Then
            ' A new unit of work is made each time the group is shown; PripravMainKolekciu later
            ' builds its collection on this Uow.
            MyBase.Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

            Dim oRozpoctoveZaradenie As CriteriaOperator = Nothing
            ' A Nothing criteria loads all records. The lookup shows Datum and Organizacia.Nazov,
            ' and the picked row becomes the EditValue.
            Dim oRozpocetColl = New XPServerCollectionSourceSun(Me.Uow, GetType(tVzajomnyZapocet), oRozpoctoveZaradenie, False)
            BindXpoGridLookup(Me.BGridLookUpEditRegistracnyList, "Datum", oRozpocetColl, "",
                              New String() {"Datum", "Organizacia.Nazov"}, Nothing, 0, "")
        End If

    End Sub


End Class
End Namespace
