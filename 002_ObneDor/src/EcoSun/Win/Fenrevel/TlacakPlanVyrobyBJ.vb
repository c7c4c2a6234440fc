' Prints labels for one production plan record. The constructor loads the plan into the main unit
' of work and binds the two counter editors to its printed-count fields. Tlac calls
' PripravMainKolekciu, which takes one of two routes. The box route runs when
' BjParametreTlaceKrabice is present and TorteVanVypocet is on; otherwise the editor-driven route
' runs. Either route fills MainCollection with numbered copies created in a separate dummy unit of
' work, and Tlac then passes the name from MenoReportuBJ to PripravReport. On dispose,
' SavePrintCountersSafely discards the copies and commits the main unit of work, except in box
' mode.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
Public Class TlacakPlanVyrobyBJ
    Inherits TlacakEcoSun

    #Region "Declarations"

    ''' <summary>
    ''' Guards SavePrintCountersSafely so its cleanup and commit run once per form.
    ''' </summary>
    Private _saved As Boolean = False
    ''' <summary>
    ''' Set by Load and PripravMainKolekciu when box parameters arrive and TorteVanVypocet is on. It
    ''' selects the box report output in Tlac and suppresses the commit on dispose.
    ''' </summary>
    Private AutomatickaTlacKrabice As Boolean
    ''' <summary>
    ''' Key of the plan row to print, taken from the grid's active row or passed in; Load uses it to
    ''' look the plan up again.
    ''' </summary>
    Dim AktivneOid As Guid
    Dim PlanVyroby As tBjPlanVyroby
    Dim ADE As AplikaciaData
    ''' <summary>
    ''' Holds the printable copies apart from Uow, whose changes to the real plan are committed on
    ''' dispose.
    ''' </summary>
    Dim DummyUow As UnitOfWorkEcoSun

    #End Region

    ''' <summary>
    ''' Runs on Disposed. Copies still new in DummyUow are deleted and any open DummyUow transaction
    ''' is rolled back. Only then is Uow committed, storing the edited counters and any NBZ_Pole04
    ''' written during preparation.
    ''' </summary>
    Private Sub SavePrintCountersSafely()
        If _saved Then Exit Sub
        _saved = True

        ' With no plan loaded there is nothing to save, and the flag is already set, so a later
        ' call will not retry.
        If PlanVyroby Is Nothing Then Exit Sub

        ' vždy usilovú snahu o čistenie prípadne neželaných objektov

        If MainCollection IsNot Nothing Then
            ' 1) Nájdi aj neuložené objekty v dummy UOW
            Dim new_objects_in_dummyUow As List(Of tBjPlanVyroby) =
                MainCollection.Cast(Of tBjPlanVyroby).Where(Function(x) x IsNot Nothing AndAlso x.Session Is DummyUow AndAlso x.NovyZaznam).ToList

            ' 2) Zmaz nove objekty z dummy UOW
            For Each navOperacia In new_objects_in_dummyUow
                navOperacia.Delete()
            Next
        End If

        If DummyUow IsNot Nothing AndAlso DummyUow.InTransaction Then
            DummyUow.RollbackTransaction()
        End If

        ' In box mode nothing is committed, since Load unbound the editors and the box values only
        ' feed the printout.
        If Not AutomatickaTlacKrabice Then
            ' 3) Commit main UOW
            Uow.CommitChanges()
        End If
    End Sub

#Region "Konerukory"

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Both units of work share the application data. The plan for the active grid row is fetched
    ''' into Uow, so edits to it are the ones committed on dispose.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        ADE = lAplikaciaWinEcoSun.AplikaciaData
        Uow = New UnitOfWorkEcoSun(ADE)
        DummyUow = New UnitOfWorkEcoSun(ADE)

        AktivneOid = lParamParEcoSun.Panel.AktivnyRowGriduOID
        Dim oper As New BinaryOperator("Oid", AktivneOid)
        PlanVyroby = Uow.FindObject(Of tBjPlanVyroby)(oper)

        InitializeComponent()
        ' Ties the cleanup and commit to the form's lifetime.
        AddHandler Me.Disposed, AddressOf SavePrintCountersSafely
        Init()
    End Sub

    ''' <summary>
    ''' Takes the record key directly instead of the grid's active row.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun, ByVal Oid As Guid)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        Me.Uow = New UnitOfWorkEcoSun(lAplikaciaWinEcoSun.AplikaciaData)
        Me.ADE = lAplikaciaWinEcoSun.AplikaciaData
        AktivneOid = Oid

        InitializeComponent()
        AddHandler Me.Disposed, AddressOf SavePrintCountersSafely
        Init()
    End Sub

#End Region

#Region "Metody"

    Sub Init()
        ' Two-way bindings with formatting on: typing in the editors writes PocetVytlackovDoteraz
        ' and PocetVytlackovDoVlastny into the plan held by Uow.
        BTextEdit1.DataBindings.Add(New Binding("EditValue", PlanVyroby, "PocetVytlackovDoteraz", True))
        BTextEdit2.DataBindings.Add(New Binding("EditValue", PlanVyroby, "PocetVytlackovDoVlastny", True))
    End Sub
    Private Function MenoReportuBJ() As String
        Dim re As String
        ' The report layout depends only on whether TorteVanVypocet is switched on for the
        ' application data.
        re = If(TorteVanVypocet.Zapnuty(TryCast(ADE, AplikaciaDataEcosun)), "rptPlanVyrobyTorteVan", "rptPlanVyrobyBJ")
        Return re
    End Function
    ''' <summary>
    ''' Only the tree node with ParentIndex 801 is handled, and the function returns True on every
    ''' path.
    ''' </summary>
    Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        If MyBase.Tlac(odkial, cotlacim) Then
            If PripravMainKolekciu(odkial) Then
                Select Case oTlacakTree.ParentIndex
                    Case 801
                        Dim pd As ReportParObjEcoSun = Nothing
                        Dim pt As BjParametreTlaceKrabice
                        ' In box mode the report receives the PDF folder, file name and no-open
                        ' flag from the box parameters. Otherwise pd stays Nothing and
                        ' PripravReport gets no extra object.
                        If AutomatickaTlacKrabice Then
                            pt = DirectCast(parentTlacakParam.oParamPreTlacak, BjParametreTlaceKrabice)
                            pd = New ReportParObjEcoSun With {.idTlace = oTlacakTree.ParentIndex, .RozlozenieReportu = oTlacakTree.NazovRepxVlastne,
                           .CestaPreGenerovaniePDF = pt.CestaPreGenerovaniePDF, .NazovSuboru = pt.NazovSuboru, .NeotvaratExportTlace = parentTlacakParam.NeotvaratExportTlace}
                        End If


                        PripravReport(MenoReportuBJ(), oTlacakTree.NodeNazov,,, pd)
                End Select
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' In print-type management mode, registers a custom layout for node 801 under the same report
    ''' name that printing uses.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav = eTypStav.SpravaTypovTlace Then
            Select Case oTlacakTree.ParentIndex
                Case 801
                    PridajVlastne(oTlacakTree, MenoReportuBJ)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Override Metody na Nacitanie dat z managera nacitanie a pripravenie MainKolekcie na Tlac
    ''' </summary>
    Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean

        ' Ak ide o BoxTlac -> tlacim jedny karty jednu po druhej

        Dim paramBox As BjParametreTlaceKrabice = TryCast(parentTlacakParam?.oParamPreTlacak, BjParametreTlaceKrabice)
        ' Box printing needs both the parent's box parameters and TorteVanVypocet; if either is
        ' missing, the editor-driven path runs.
        If paramBox IsNot Nothing AndAlso TorteVanVypocet.Zapnuty(TryCast(ADE, AplikaciaDataEcosun)) Then
            AutomatickaTlacKrabice = True
            Return PripravMainKolekciuKrabice(odkial, paramBox)

        Else
            Dim vysledok As Boolean = MyBase.PripravMainKolekciu(odkial)
            If vysledok Then

                If JeToMojPanel() Then
                    Select Case oTlacakTree.ParentIndex
                        Case 801

                            ' Number of label rounds. With the editors at 5 and 8 it is 8 − 5 = 3.
                            ' An empty or non-numeric first editor, or equal values, gives 1. If
                            ' the second editor does not parse, TryParse leaves 0 and no copies
                            ' are added.
                            Dim PocetInt As Integer
                            If BTextEdit1.EditValue Is Nothing Then
                                PocetInt = 1
                            Else
                                If Not Integer.TryParse(BTextEdit1.EditValue?.ToString(), PocetInt) Then
                                    PocetInt = 1
                                Else
                                    If Integer.TryParse(BTextEdit2.EditValue?.ToString(), PocetInt) Then
                                        If PocetInt <> CInt(BTextEdit1.EditValue) Then

                                            PocetInt -= CInt(BTextEdit1.EditValue)
                                        Else
                                            PocetInt = 1
                                        End If

                                    End If
                                End If
                            End If

                            TypCollection = GetType(tBjPlanVyroby)
                            ' The collection belongs to DummyUow, so copies are added without
                            ' touching Uow.
                            MainCollection = New XPCollectionSunDisplay(DummyUow, TypCollection, False)
                            ' A zero in the first editor leaves the stored counter unchanged.
                            If CInt(BTextEdit1.EditValue) <> 0 Then
                                PlanVyroby.PocetVytlackovDoteraz = BTextEdit1.EditValue
                            End If

                            ' Parameter1 takes the typed piece count. When that is empty, it uses
                            ' the packing from TorteVanVypocet or the product catalog area
                            ' instead.
                            If TextEdit1.EditValue Is Nothing OrElse String.IsNullOrEmpty(TextEdit1.EditValue.ToString()) Then
                                If TorteVanVypocet.Zapnuty(TryCast(ADE, AplikaciaDataEcosun)) Then

                                    parentTlacakParam.objtParametreReport.Parameter1 = TorteVanVypocet.BaleniePlanu(PlanVyroby).ToString()
                                Else
                                    If PlanVyroby?.Resin?.Katalog?.Plocha IsNot Nothing Then

                                        parentTlacakParam.objtParametreReport.Parameter1 = PlanVyroby.Vyrobok.Katalog.Plocha.ToString
                                    End If
                                End If
                            Else
                                parentTlacakParam.objtParametreReport.Parameter1 = TextEdit1.EditValue.ToString()


                            End If

                            If TorteVanVypocet.Zapnuty(TryCast(ADE, AplikaciaDataEcosun)) Then
                                parentTlacakParam.objtParametreReport.Parameter3 = PlanVyroby.Vyrobok.Katalog.Cislo
                            Else

                                ' Outside TorteVan mode, a catalog NBZ_Pole04 starting with "BN"
                                ' is printed as is; otherwise a code is built from Cislo.
                                If Not String.IsNullOrEmpty(PlanVyroby.Vyrobok.Katalog.NBZ_Pole04) AndAlso PlanVyroby?.Vyrobok?.Katalog?.NBZ_Pole04.StartsWith("BN") Then
                                    parentTlacakParam.objtParametreReport.Parameter3 = PlanVyroby.Vyrobok.Katalog.NBZ_Pole04
                                ElseIf True Then
                                    Dim cislo As String = If(PlanVyroby.Vyrobok.Katalog.Cislo, String.Empty)
                                    Dim str As String = cislo

                                    ' A Cislo of 14 or more characters is reformatted unless it
                                    ' starts with "BN" and already has a dash at index 4.
                                    ' Characters 5–8 and 9–14 are joined with a dash, so
                                    ' "ABCD12345678901" becomes "1234-567890". Shorter values pass
                                    ' through unchanged.
                                    If str.Length >= 14 AndAlso (Not (str.StartsWith("BN") AndAlso str.Length >= 11) OrElse Not (str(4) = "-"c)) Then
                                        Dim caststr1 As String = cislo.Substring(4, 4)
                                        Dim caststr2 As String = cislo.Substring(8, 6)
                                        str = caststr1 & "-" & caststr2
                                    End If

                                    parentTlacakParam.objtParametreReport.Parameter3 = str
                                    ' The derived code is written to the catalog in Uow, so it is
                                    ' saved on dispose.
                                    PlanVyroby.Vyrobok.Katalog.NBZ_Pole04 = str
                                End If
                            End If

                            ' Each round adds two identical copies numbered from the stored
                            ' counter plus the round number. A counter of 5 with 3 rounds gives 6,
                            ' 6, 7, 7, 8, 8.
                            For i As Integer = 1 To PocetInt
                                For j As Integer = 1 To 2


                                    Dim tmp As New tBjPlanVyroby(DummyUow)
                                    ' The copy is created in DummyUow, and its references are
                                    ' rebound there too.
                                    CopyPropertiesSafe(PlanVyroby, tmp)

                                    If Not (PlanVyroby.PocetVytlackovDoVlastny < PlanVyroby.PocetVytlackovDoteraz) Then


                                        ' When both editors are empty, numbering starts from
                                        ' PocetVytlackovDoVlastny and the stored counter is set to
                                        ' match it. In every other case numbering starts from
                                        ' PocetVytlackovDoteraz.
                                        If BTextEdit2.EditValue Is Nothing AndAlso BTextEdit1.EditValue Is Nothing Then
                                            tmp.PocetVytlackovDoteraz = PlanVyroby.PocetVytlackovDoVlastny + i
                                            PlanVyroby.PocetVytlackovDoteraz = PlanVyroby.PocetVytlackovDoVlastny
                                        Else
                                            tmp.PocetVytlackovDoteraz = PlanVyroby.PocetVytlackovDoteraz + i
                                        End If
                                    Else
                                        tmp.PocetVytlackovDoteraz = PlanVyroby.PocetVytlackovDoteraz + i

                                    End If

                                    MainCollection.Add(tmp)

                                Next
                            Next

                    End Select
                    vysledok = True
                End If
            Else
                vysledok = True
            End If
            ' Stores the second editor's value as PocetVytlackovDoVlastny on the plan in Uow.
            PlanVyroby.PocetVytlackovDoVlastny = BTextEdit2.EditValue
            Return vysledok
        End If
    End Function

    ''' <summary>
    ''' Box variant: Parameter1 gets the piece count, Parameter2 the box count and Parameter3 the
    ''' catalog number. It adds two copies numbered PocetKrabic + 1, so 4 boxes gives two labels
    ''' numbered 5. Returns False when base preparation fails, the panel is not this one, or the
    ''' node is not 801.
    ''' </summary>
    Private Function PripravMainKolekciuKrabice(pOdkial As Integer, pParametre As BjParametreTlaceKrabice) As Boolean

        If MyBase.PripravMainKolekciu(pOdkial) AndAlso JeToMojPanel() AndAlso oTlacakTree.ParentIndex = 801 Then

            TypCollection = GetType(tBjPlanVyroby)
            MainCollection = New XPCollectionSunDisplay(DummyUow, TypCollection, False)
            parentTlacakParam.objtParametreReport.Parameter1 = pParametre.PocetKusov.ToString
            parentTlacakParam.objtParametreReport.Parameter2 = pParametre.PocetKrabic.ToString
            parentTlacakParam.objtParametreReport.Parameter3 = PlanVyroby.Vyrobok.Katalog.Cislo


            For j As Integer = 1 To 2

                Dim tmp As New tBjPlanVyroby(DummyUow)
                CopyPropertiesSafe(PlanVyroby, tmp)

                tmp.PocetVytlackovDoteraz = pParametre.PocetKrabic + 1
                MainCollection.Add(tmp)

            Next

            Return True

        Else
            Return False
        End If

    End Function

#Region "Metody na kopirovane objektov"

    ''' <summary>
    ''' Reflection copy of every readable and writable public property. A Guid property named Oid
    ''' gets a fresh Guid instead, and Option Compare Text makes that name test case-insensitive.
    ''' Reference values are copied as is.
    ''' </summary>
    Public Sub CopyProperties(ByVal source As Object, ByVal target As Object)
        Dim sourceProps = source.[GetType]().GetProperties()

        For Each prop In sourceProps
            If prop.CanRead AndAlso prop.CanWrite Then
                If prop.Name = "Oid" AndAlso prop.PropertyType Is GetType(Guid) Then
                    prop.SetValue(target, Guid.NewGuid())
                Else
                    Dim value = prop.GetValue(source, Nothing)
                    prop.SetValue(target, value, Nothing)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Bezpecnejsia verzia kopirovania perzistentnych vlastnosti.
    ''' </summary>
    Private Sub CopyPropertiesSafe(src As tBjPlanVyroby, dst As tBjPlanVyroby)
        ' Uses XPO metadata so only persistent members are copied. Key and read-only members are
        ' skipped, leaving dst with its own Oid.
        Dim classInfo = src.ClassInfo

        For Each prop In classInfo.PersistentProperties
            If prop.IsKey Then
                ' Nepreberáme kľúč (Oid)
            ElseIf prop.IsReadOnly Then
                ' Vynechávame read-only
            Else
                Dim value = prop.GetValue(src)

                ' Ak je to rozsirujuci objekt, pre potreby nasej func. to je navigacna property
                If TypeOf value Is XPBaseObject Then

                    ' Získaj Oid objektu na kópiu
                    Dim referencedObject = DirectCast(value, XPBaseObject)
                    ' The key comes from the referenced object's own session, and the same row is
                    ' then loaded into DummyUow. This is needed because XPO rejects references to
                    ' objects from another session.
                    Dim keyValue = referencedObject.Session.GetKeyValue(referencedObject) ' Použi Session NAVO objektu na OID

                    ' Získaj referenciu na daný OID z dummy UOW, takze na kopiu riadku
                    Dim targetObject = DummyUow.GetObjectByKey(referencedObject.ClassInfo.ClassType, keyValue)
                    prop.SetValue(dst, targetObject)
                Else
                    prop.SetValue(dst, value)

                End If
            End If

        Next

    End Sub

#End Region

#End Region

#Region "Udalosti"

    ''' <summary>
    ''' In box mode the counter editors are unbound so the box values are not written into the plan.
    ''' Setting those values also fires the change handlers, which fill Parameter1 and Parameter2.
    ''' </summary>
    Private Sub TlacakPlanVyrobyBJ_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Zistit ci som vo variante na krabice
        Dim Oper As New BinaryOperator("Oid", AktivneOid)
        Dim tst = Uow.FindObject(Of tBjPlanVyroby)(Oper)

        Dim paramBox As BjParametreTlaceKrabice = TryCast(parentTlacakParam?.oParamPreTlacak, BjParametreTlaceKrabice)
        If paramBox IsNot Nothing AndAlso TorteVanVypocet.Zapnuty(TryCast(ADE, AplikaciaDataEcosun)) Then

            AutomatickaTlacKrabice = True

            BTextEdit1.DataBindings.Clear()
            BTextEdit2.DataBindings.Clear()

            TextEdit1.EditValue = paramBox.PocetKusov
            BTextEdit1.EditValue = paramBox.PocetKrabic
            BTextEdit2.EditValue = paramBox.PocetKrabic
        Else

            If TorteVanVypocet.Zapnuty(TryCast(ADE, AplikaciaDataEcosun)) Then
                Try
                    TextEdit1.Text = TorteVanVypocet.BaleniePlanu(tst).ToString()
                Catch ex As InvalidOperationException
                    TextEdit1.Text = String.Empty
                End Try
            Else

                TextEdit1.Text = tst.Vyrobok.Katalog.Plocha.ToString
            End If
            ' Setting the first counter editor to 1 also fills Parameter2 through its change
            ' handler.
            BTextEdit1.EditValue = 1
        End If


    End Sub
    Private Sub TextEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit1.EditValueChanged
        ' Keeps Parameter1 in step with the piece-count editor; an empty editor gives an empty
        ' string.
        parentTlacakParam.objtParametreReport.Parameter1 = If(TextEdit1.EditValue, String.Empty).ToString
    End Sub

    Private Sub BTextEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEdit1.EditValueChanged
        ' Keeps Parameter2 in step with the first counter editor, with an empty string when it has
        ' no value.
        parentTlacakParam.objtParametreReport.Parameter2 = If(BTextEdit1.EditValue, String.Empty).ToString
    End Sub

    #End Region

End Class
End Namespace
