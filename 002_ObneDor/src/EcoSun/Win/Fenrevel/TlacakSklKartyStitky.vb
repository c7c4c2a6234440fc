' Prints label reports for one stock card picked in a lookup grid. PoShowGroup opens a new unit of
' work and binds the lookup to stock cards filtered by catalog number, and Validator refuses to
' print until a card is chosen. Tlac runs the base print first, then builds the main collection
' holding only the selected card. It then picks one of two label reports by the tree node's parent
' index, 111 or 112. ChcemPridatVlastne registers those same two report names for assigned nodes.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win



Namespace EcoSun.Win.Fenrevel
Public Class TlacakSklKartyStitky
    Inherits TlacakEcoSun

    Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód za volanie InitializeComponent().

    End Sub

    Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' Pridajte akýkoľvek inicializačný kód za volanie InitializeComponent().

    End Sub

    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        Dim loParam As ReportParObjEcoSun = New ReportParObjEcoSun
        ' The null-conditional chain leaves the PDF path and file name as Nothing when there are
        ' no parent parameters.
        loParam.CestaPreGenerovaniePDF = parentTlacakParam?.oParamPreTlacak?.CestaPreGenerovaniePDF
        loParam.NazovSuboru = parentTlacakParam?.oParamPreTlacak?.NazovSuboru
        If Me.oAplikaciaWin.AplikaciaData.SpolocneAppData.JeWebApp Then
            loParam.NeotvaratExportTlace = True
        End If

        If MyBase.Tlac(odkial, cotlacim) Then
            If Me.PripravMainKolekciu(odkial) Then
                ' The report is chosen by ParentIndex, whereas collection preparation and
                ' validation test Index; a parent index other than 111 or 112 prints nothing.
                Select Case oTlacakTree.ParentIndex
                    Case (111)
                        Me.PripravReport("rptStitokSklad_karta38_x_25", oTlacakTree.NodeNazov, , , loParam, cotlacim:=cotlacim)
                    Case (112)
                        Me.PripravReport("rptStitokSklad_kartaA4", oTlacakTree.NodeNazov, , , loParam, cotlacim:=cotlacim)
                End Select
            End If
        End If
        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()
        If Me.oTlacakTree.TypStav = eTypStav.Priradeny Then
            Select Case oTlacakTree.ParentIndex
                Case (111)
                    Call MyBase.PridajVlastne(oTlacakTree, "rptStitokSklad_karta38_x_25")
                Case (112)
                    Call MyBase.PridajVlastne(oTlacakTree, "rptStitokSklad_kartaA4")
            End Select
        End If
    End Sub


    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean

        PripravMainKolekciu = MyBase.PripravMainKolekciu(odkial)
        If PripravMainKolekciu Then
            'naplnime kolekciu podla poloziek
            If BGridLookUpEditRegistracnyList.EditValue IsNot Nothing Then
                ' The cast expects the selected row to be an XPObjectObneDor; if the cast yields
                ' Nothing, preparation reports failure.
                Dim lCurSklad As XPObjectObneDor = CType(BGridLookUpEditRegistracnyList.EditValue, XPObjectObneDor)

                If lCurSklad IsNot Nothing Then
                    ' The criteria matches exactly one record by its Oid, so each report prints a
                    ' single card.
                    Dim vr3Criteria As CriteriaOperator = CriteriaOperator.Parse("Oid = ?   ", lCurSklad.Oid)
                    ' For other indexes, the collection type set by the base class is kept.
                    If oTlacakTree.Index = 111 Or oTlacakTree.Index = 112 Then
                        Me.TypCollection = GetType(tKartaSkladova)
                    End If
                    MainCollection = New XPCollectionSunDisplay(Me.Uow, TypCollection, vr3Criteria)
                Else
                    PripravMainKolekciu = False
                End If
            End If
        Else
            PripravMainKolekciu = True
        End If
    End Function
    Public Overrides Function Validator() As Boolean

        ' Only nodes 111 and 112 require a chosen card; every other node passes validation.
        If oTlacakTree.Index = 111 Or oTlacakTree.Index = 112 Then

            If Not DataSpolFun.MaHodnotu(BGridLookUpEditRegistracnyList.EditValue) Then
                Info.Vystraha("Vyberte sklad kartu,  pre ktorú sa bude generovať výstupný súbor.")
                Return False
            End If

        End If
        Return True
    End Function
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        ' The lookup source and the later main collection both use this unit of work, which is
        ' replaced each time the group is shown.
        Me.Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        If oTlacakTree.Index = 111 Or oTlacakTree.Index = 112 Then
            Dim SourceDBURKZRoz = New XPServerCollectionSourceSun(Me.Uow, GetType(tKartaSkladova), CriteriaOperator.Parse("Katalog.Cislo <> ?", ""), False)
            ' The lookup displays the catalog name and shows the catalog number and name as
            ' columns.
            SpolFun.BindXpoGridLookup(BGridLookUpEditRegistracnyList, "Katalog.Nazov", SourceDBURKZRoz, "", {"Katalog.Cislo", "Katalog.Nazov"})
        End If
    End Sub

#Region "funk"

#End Region
End Class
End Namespace
