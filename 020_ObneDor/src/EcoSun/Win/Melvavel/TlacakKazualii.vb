' Prints church ceremony documents, payment receipts and member cards, choosing the output by the
' Index of the print tree node. PoShowGroup opens a unit of work and binds the lookup to the
' entity type for that index. Validator requires that a record is picked. Tlac sets the FDF temp
' directory, runs the base print, and calls PripravMainKolekciu to load the picked record into
' MainCollection by Oid. It then either fills a PDF template with FDF data or prepares a named
' report. The index values 100 to 150 have to agree across all four methods.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Melvavel

Namespace EcoSun.Win.Melvavel
Public Class TlacakKazualii


    Public Sub New()
        Call InitializeComponent()

    End Sub

    ''' <summary>
    ''' Sets FDF output and an FDF exporter, so the template cases in Tlac produce FDF data; the
    ''' parameterless constructor only initializes the designer.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        Call InitializeComponent()
        TypTlacenia = eTypTlaceniaTlacak.FDF
        lExportPDF = New ExportToFdfMelvavel
    End Sub

    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        ' The FDF temp directory is resolved before the base call, so it is already set for the
        ' whole print pass.
        tempDirectory = oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.tmpFDF, EnumDefDir.Predvoleny)
        If MyBase.Tlac(odkial, cotlacim) Then
            ' The collection is built only after the base print succeeds; if either step fails,
            ' nothing is printed, yet the function still returns True.
            If PripravMainKolekciu(odkial) Then
                ' Indexes 100, 110, 120 and 130 fill a PDF template from a Kazualie subfolder with
                ' a matching _data.fdf file; 105, 140 and 150 run named reports; any other index
                ' prints nothing.
                Select Case oTlacakTree.Index
                    Case 100
                        Call TlacPolozkuFdf("Kazualie\Sobase\", "Slávnostný_sľub-sobáš.pdf", "Slávnostný_sľub-sobáš_data.fdf", "", "", True, Me.oTlacakTree.Index, odkial)

                    Case 105
                        Call PripravReport("RPT_MELVAVEL_Sobas", Me.oTlacakTree.NodeNazov)

                    Case 110
                        Call TlacPolozkuFdf("Kazualie\Sobase\", "Svedectvo o cirkevnom sobáši.pdf", "Svedectvo o cirkevnom sobáši_data.fdf", "", "", True, Me.oTlacakTree.Index, odkial)

                    Case 120
                        Call TlacPolozkuFdf("Kazualie\Konfirmacie\", "Svedectvo o konfirmácii.pdf", "Svedectvo o konfirmácii_data.fdf", "", "", True, Me.oTlacakTree.Index, odkial)

                    Case 130
                        Call TlacPolozkuFdf("Kazualie\Krsty\", "Svedectvo o krste svätom.pdf", "Svedectvo o krste svätom_data.fdf", "", "", True, Me.oTlacakTree.Index, odkial)

                    Case 140
                        Call PripravReport("RPT_MELVAVEL_Dokl_zapl", Me.oTlacakTree.NodeNazov)

                    Case 150
                        Call PripravReport("RPT_MELVAVEL_Karta_Clena", Me.oTlacakTree.NodeNazov)

                End Select
            End If
        End If
        ' The result is True whether or not anything was printed, so callers can't use it to
        ' detect a skipped print.
        Return True
    End Function

    ''' <summary>
    ''' Narrows MainCollection to the single record picked in the lookup, filtered by its Oid, using
    ''' the entity type for the tree index: 100, 105 and 110 wedding, 120 confirmation, 130 baptism,
    ''' 140 payment, 150 person. It returns False when the lookup holds no object.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        Dim lPripravene As Boolean = MyBase.PripravMainKolekciu(odkial)

        If lPripravene Then
            If BGridLookUpEditRegistracnyList.EditValue IsNot Nothing Then
                Dim lregTekutyCislo As XPObjectObneDor = CType(BGridLookUpEditRegistracnyList.EditValue, XPObjectObneDor)
                If lregTekutyCislo IsNot Nothing Then
                    Dim lFilter As CriteriaOperator = CriteriaOperator.Parse("Oid = ?   ", lregTekutyCislo.Oid)
                    ' For an index outside these values, TypCollection keeps its earlier value and
                    ' the collection is still created with it.
                    If oTlacakTree.Index = 100 Or oTlacakTree.Index = 105 Or oTlacakTree.Index = 110 Then
                        TypCollection = GetType(tMelvavelSobase)
                    ElseIf oTlacakTree.Index = 120 Then
                        TypCollection = GetType(tMelvavelKonfirmacia)
                    ElseIf oTlacakTree.Index = 130 Then
                        TypCollection = GetType(tMelvavelKrst)
                    ElseIf oTlacakTree.Index = 140 Then
                        TypCollection = GetType(tMelvavelPlatba)
                    ElseIf oTlacakTree.Index = 150 Then
                        TypCollection = GetType(tMelvavelOsoba)
                    End If
                    ' Uses the Uow created in PoShowGroup, so PoShowGroup has to run before
                    ' printing.
                    MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, lFilter)
                Else
                    lPripravene = False
                End If
            End If
        Else
            ' When base preparation fails, the result is still True, so Tlac goes on with
            ' MainCollection as the base left it.
            lPripravene = True
        End If
        Return lPripravene
    End Function

    ''' <summary>
    ''' Blocks printing until a lookup value is chosen; only the warning text changes by index
    ''' (ceremony for 100 to 130, payment for 140, person for 150), and other indexes pass
    ''' unchecked.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        If (oTlacakTree.Index = 105 Or oTlacakTree.Index = 100 Or oTlacakTree.Index = 110 _
            Or oTlacakTree.Index = 120 Or oTlacakTree.Index = 130) Then

            If Not DataSpolFun.MaHodnotu((BGridLookUpEditRegistracnyList.EditValue)) Then
                Info.Vystraha("Vyberte kazuáliu,  pre ktorú sa bude generovať výstupný súbor.")
                Return False
            End If
        ElseIf oTlacakTree.Index = 140 Then
            If Not DataSpolFun.MaHodnotu((BGridLookUpEditRegistracnyList.EditValue)) Then
                Info.Vystraha("Vyberte platbu,  pre ktorú sa bude generovať výstupný súbor.")
                Return False
            End If
        ElseIf oTlacakTree.Index = 150 Then
            If Not DataSpolFun.MaHodnotu((BGridLookUpEditRegistracnyList.EditValue)) Then
                Info.Vystraha("Vyberte osobu.")
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Runs after the base shows the group. It creates a fresh UnitOfWorkEcoSun, which
    ''' PripravMainKolekciu reuses later, then binds the lookup to a server-mode source of the
    ''' index's entity type with that type's display member and columns.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

        If oTlacakTree.Index = 100 Or oTlacakTree.Index = 110 Or oTlacakTree.Index = 105 Then
            ' Only wedding rows whose Osoba is male are listed, shown by Sobasiaci with the
            ' wedding date.
            Dim lsobas As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(Uow, GetType(tMelvavelSobase), CriteriaOperator.Parse("Osoba.Pohlavie = ?", enumPohlavie.Muž))
            SpolFun.BindXpoGridLookup(BGridLookUpEditRegistracnyList, _
                                      "Sobasiaci", _
                                      lsobas, _
                                      "", _
                                      New String() {"Sobasiaci", "Sobas.DatumSobasu"}, _
                                      Nothing, _
                                      False, _
                                      "")

        ElseIf oTlacakTree.Index = 120 Then
            Dim lsobas As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(Uow, GetType(tMelvavelKonfirmacia))
            SpolFun.BindXpoGridLookup(BGridLookUpEditRegistracnyList, _
                                      "Osoba.CeleMeno", _
                                      lsobas, _
                                      "", _
                                      New String() {"Osoba.CeleMeno", "DatumKonfirmacie"}, _
                                      Nothing, _
                                      False, _
                                      "")
        ElseIf oTlacakTree.Index = 130 Then
            Dim lsobas As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(Uow, GetType(tMelvavelKrst))
            SpolFun.BindXpoGridLookup(BGridLookUpEditRegistracnyList, _
                                      "Osoba.CeleMeno", _
                                      lsobas, _
                                      "", _
                                      New String() {"Osoba.CeleMeno", "DatumKrstu"}, _
                                      Nothing, _
                                      False, _
                                      "")
        ElseIf oTlacakTree.Index = 140 Then

            ' Only payments with a Zaplatene amount above zero are offered, and the layout label
            ' changes to match.
            Dim lsobas As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(Uow, GetType(tMelvavelPlatba), CriteriaOperator.Parse("Zaplatene > 0"))
            SpolFun.BindXpoGridLookup(BGridLookUpEditRegistracnyList, _
                                      "Osoba.CeleMeno", _
                                      lsobas, _
                                      "", _
                                      New String() {"Osoba.CeleMeno", "Zaplatene", "DatumZaplateniaCP"}, _
                                      Nothing, _
                                      False, _
                                      "")
            LayoutControlItemKAZUAL.Text = "Vyberte platbu"
        ElseIf oTlacakTree.Index = 150 Then

            ' Only persons with ClenCirkvi set are offered, and the label asks for a person.
            Dim lsobas As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(Uow, GetType(tMelvavelOsoba), CriteriaOperator.Parse("ClenCirkvi = ?", True))
            SpolFun.BindXpoGridLookup(BGridLookUpEditRegistracnyList, _
                                      "CeleMeno", _
                                      lsobas, _
                                      "", _
                                      New String() {"CeleMeno", "DatumNarodenia", "MiestoNarodenia.NazovObce"}, _
                                      Nothing, _
                                      False, _
                                      "")
            LayoutControlItemKAZUAL.Text = "Vyberte osobu"
        End If

    End Sub

End Class
End Namespace
