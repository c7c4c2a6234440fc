' Item editor for VI documents, built on EditPol. The constructor maps this form's designer
' controls into the base class's protected control slots, then calls InitPolControls and sets the
' bar colour. Search settings and the agenda code are overridden for this document kind. When
' issued quantity (Vydaj) is validated or saved on movement type 255, it is checked against
' per-job stock records (tKartaStavPripad) in the document's counter-warehouse and clamped to
' them. A fuel volume recalculation dialog opens for catalog items that carry a JKPOV value.
' Option Compare Text makes string comparisons such as Kod = "253" case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
    Public Class EditPolVI
        Inherits EditPol


        ''' <summary>
        ''' Throws InvalidCastException whenever ParentDoklad is not a tDokladVI, so the checks that
        ''' use it assume the form edits only VI documents.
        ''' </summary>
        Private ReadOnly Property ParentDokladVI As Data.tDokladVI
            Get
                Return DirectCast(ParentDoklad, Data.tDokladVI)
            End Get
        End Property

        ''' <summary>
        ''' Designer-only constructor: it skips InitProperties and InitPolControls, so the base
        ''' control slots stay unassigned.
        ''' </summary>
        Sub New()

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
        End Sub

        Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
            MyBase.New(EDP)

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            InitProperties()

            InitPolControls()
            BarBackgroundColor = Data.Konstanty.BackColorVI
        End Sub

        ''' <summary>
        ''' The base call runs first and these assignments replace whatever it set, taking the five
        ''' search fields from the user's Odbyt settings.
        ''' </summary>
        Protected Overrides Sub InitHladanie()
            MyBase.InitHladanie()
            Hladanie1 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt1
            Hladanie2 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt2
            Hladanie3 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt3
            Hladanie4 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt4
            Hladanie5 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt5
            HladanieNastavenieOdkaz = 131
            HladanieLayout = "Odbyt"
            Agenda = "VI"
        End Sub

        ''' <summary>
        ''' Each p-prefixed base member receives the matching control of this form, which lets the
        ''' shared EditPol logic drive these controls without knowing their concrete names.
        ''' </summary>
        Private Sub InitProperties()
            pLayVyrCisla = LayoutControlItemVyrCisla
            pbSimpleButtonVyrobneCisla = bSimpleButtonVyrobneCisla
            pbSearchLookUpEditKarta = BSearchLookUpEditKarta
            pbLookUpEditXpcSklad = BLookUpEditXpcSklad
            pbTextEditNazov = BTextEditNazov
            pbLookUpEditMJ = BLookUpEditMJ
            pbCalcEditKusy = BCalcEditKusy
            pbCalcEditKusyMJ = BCalcEditKusyMJ
            pLayEditKusyMJ = layEditKusyMJ
            plblMJ = lblMJ
            plblMnozstvoDalsieMJ = lblMnozstvoDalsieMJ
            pbCalcEditCena = BCalcEditCena

            pbButtonEditVyhladat = BButtonEditVyhladat
            pbRTFpanel = RTFpanelPol

            TabbedControlGroupPol = TabbedControlGroup1

            GroupTextPol = GroupText
            GroupPolozkaPol = GroupPolozka

            pBLabelControlStav = BLabelControlStav

            pbLabelInfo = BLabelInfo

            pBLayoutSarze = laySarze
            pbSimpleButtonSarze = BSimpleButtonSarze
            pbSearchLookUpEditZakazka = bSearchLookUpEditZakazka
            pbLayZakazka = bLayZakazka

            pbLayTagNum1 = bLayTagNum1
            pbCalcEditTagNum1 = bCalcEditTagNum1

            ' The price field shows only for Welsalio or Bratetra.
            If Not AplikaciaData.SpolocneAppData.Welsalio And Not AplikaciaData.SpolocneAppData.Bratetra Then
                ' ContentVisible hides only the editor content, and the layout item keeps its
                ' place in the form.
                LayoutControlItem7.ContentVisible = False
            End If
        End Sub

        ''' <summary>
        ''' Nastav povolenie pre na zmenu skladu pre doklady.
        ''' </summary>
        ''' <returns>True, ak je povolené.</returns>
        Private Function NastavPovoleniePreZmenuSkladu() As Boolean

            Dim Povol As Boolean = True

            If EDP?.ParentObject IsNot Nothing Then
                If DirectCast(EDP.ParentObject, Data.tDokladVI).Typ.Kod = "253" Then
                End If
            End If
            Return Povol
        End Function

        Protected Overrides Sub InitCriteriaPreDoklad()
            MyBase.InitCriteriaPreDoklad()
        End Sub

        ''' <summary>
        ''' Kontrola pred ulozenim.
        ''' </summary>
        ''' <param name="TypSave">Druh ukladania.</param>
        ''' <returns>FALSE , ak uzivatel zrusi ulozenie dokladu inak TRUE.</returns>
        Public Overrides Function BeforeSave(ByVal TypSave As Fw.Win.SavedType) As Fw.Win.OdpovedPredSaved
            ' Under Welbenex, an item with zero Vydaj blocks the save outright, returning -1 cast
            ' to OdpovedPredSaved before any other check runs.
            If EditPolozka.AplikaciaDataEcoSun.SpolocneAppData.Welbenex Then
                If EditPolozka.Vydaj = 0 Then
                    Fw.Win.Info.Vystraha(String.Format("Karta {0} nemôže byť vydaná s nulovým výdajom.", EditPolozka.SkladKarta.Katalog.CisloNazov))
                    Return CType(-1, Fw.Win.OdpovedPredSaved)
                End If
            End If

            ' KontrolaElneNex may lower Vydaj, so it runs before the base check and the base sees
            ' the adjusted quantity.
            KontrolaElneNex()

            Return MyBase.BeforeSave(TypSave)
        End Function

        ''' <summary>
        ''' Only for ElneNex or Welbenex, movement type 255 and a document with a counter-warehouse.
        ''' Caps a returned quantity at the job stock.
        ''' </summary>
        Private Sub KontrolaElneNex()
            ' Each guard exits quietly: the wrong company flag, a movement type other than 255, or
            ' no counter-warehouse on the document.
            If EditPolozka.oAplikaciaData.SpolocneAppData.ElneNex = False And EditPolozka.oAplikaciaData.SpolocneAppData.Welbenex = False Then Exit Sub
            If ParentDokladVI.Typ?.TypPohybu.Kod <> 255 Then Return
            If DirectCast(ParentDokladVI, Data.tDokladPIVI).Protisklad Is Nothing Then Exit Sub
            ' Looks up the stock card for the same catalog item in the counter-warehouse; with no
            ' such card there is nothing to cap against.
            Dim karta = EditUnitOfWork.Query(Of Data.tKarta).FirstOrDefault(Function(k) k.Sklad Is DirectCast(ParentDokladVI, Data.tDokladPIVI).Protisklad And k.Katalog Is EditPolozka.Katalog)

            If karta Is Nothing Then Return
            Dim stavy = EditUnitOfWork.Query(Of Data.tKartaStavPripad).Where(Function(s) s.Karta Is karta And s.Pripad Is CType(ParentDokladVI, Data.tDokladVI).Zakazka)


            ' Takes the first stock record for that card and the document's job, or 0 when none
            ' exists.
            Dim StavNaProtiskladeNazakazke As Decimal = stavy.Select(Function(s) s.Stav).FirstOrDefault
            Dim VydanePriEditaciiDokladu As Decimal = EditPolozka.GetOldValue("Vydaj", Nothing)


            ' Reverses the change made in this edit to get the projected job stock. Example: stock
            ' 10, old Vydaj 0, new Vydaj -8 gives 10 - (0 - (-8)) = 2.
            Dim NovyStav As Decimal = Math.Round(StavNaProtiskladeNazakazke - (VydanePriEditaciiDokladu - EditPolozka.Vydaj), 3)


            ' With the numbers above, 8 > 2, so the user is warned and Vydaj becomes -2; the
            ' result is rounded to 3 decimals.
            If EditPolozka.Vydaj * -1 > NovyStav Then

                Fw.Win.Info.Vystraha("Vrátené množstvo je väčšie ako stav na zákazke",
                                     $"Množstvo bude upravené na {NovyStav * -1}")
                EditPolozka.Vydaj = NovyStav * -1
            End If

        End Sub
        Public Overrides Sub SpustPrepocetObjemu() 'Muselo sa prekryt kvoli moznosti zavolnia benzolform
            MyBase.SpustPrepocetObjemu()

            ' The dialog needs both a catalog item and a selected stock card; both are checked
            ' after the base recalculation has run.
            If EditPolozka.Katalog Is Nothing Then Exit Sub
            If pbSearchLookUpEditKarta.EditValue Is Nothing Then Exit Sub

            If TypeOf EditPolozka.DokladFenrevel Is Data.tDokladVI Then
                If Not String.IsNullOrEmpty(EditPolozka.Katalog.JKPOV) Then
                    ' An InvalidCastException raised while building or showing the dialog is
                    ' swallowed, so editing continues without a recalculation.
                    Try
                        Dim f As New BenzolPrepocetNafty(AplikaciaWin, EditPolozka)
                        f.ShowDialog()
                    Catch ex As InvalidCastException
                    End Try
                End If
            End If
        End Sub

        Public Overrides Sub ViditelnostPrepocetObjemu()
            MyBase.ViditelnostPrepocetObjemu()
            ' Enables the button under the same catalog, card and JKPOV conditions that
            ' SpustPrepocetObjemu checks, but without its document-type test.
            BarButtonPrepocetNafty.Enabled = Not (EditPolozka.Katalog Is Nothing _
                                        OrElse pbSearchLookUpEditKarta.EditValue Is Nothing _
                                        OrElse String.IsNullOrEmpty(EditPolozka.Katalog.JKPOV))
        End Sub

        Private Sub EditPolVI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            ' Sets up Enter-key navigation over the controls in BLayoutControl1 once the form has
            ' loaded.
            EnterKlavesControlsInicializacia(BLayoutControl1)
        End Sub

        ''' <summary>
        ''' Only for Welbenex and movement type 255. Limits the issued quantity to the stock held on
        ''' the job in the counter-warehouse.
        ''' </summary>
        Private Sub BCalcEditKusy_Validated(sender As Object, e As EventArgs) Handles BCalcEditKusy.Validated


            If EditPolozka.AplikaciaDataEcoSun.SpolocneAppData.Welbenex = True Then
                If EditPolozka.Katalog Is Nothing Then Exit Sub
                ' Reached only when the item already has a catalog; non-255 movements skip the
                ' check.
                If EditPolozka.DokladFenrevel.Typ.TypPohybu.Kod <> 255 Then Exit Sub
                If EditPolozka.Vydaj = 0 Then Exit Sub 'V pripade ze upravujem polozku s nulovym vydajom nebudem kontrolovat, 
                If EditPolozka.DokladFenrevel.Zakazka Is Nothing Then Exit Sub 'Predpoklada sa, ze kontrola prebehne v tedy ak je zakazka povinny udaj.
                'ziskaj stav na zakazke z BE_PripadKarta
                'ak stav je vacsi jak pocet vydanych tak ok inak upravi vydaj na povoleny
                Dim pk As Data.tKartaStavPripad = CType(EditPolozka.Session.FindObject(GetType(Data.tKartaStavPripad),
                                    CriteriaOperator.Parse($"{NameOf(Data.tKartaStavPripad.Karta)}.{NameOf(Data.tKarta.Katalog)}=? And {NameOf(Data.tKartaStavPripad.Pripad)}=? And {NameOf(Data.tKartaStavPripad.Karta)}.{NameOf(Data.tKarta.Sklad)}=?", EditPolozka.SkladKarta.Katalog.Oid, EditPolozka.DokladFenrevel.Zakazka.Oid, DirectCast(ParentObject, Data.tDokladPIVI).Protisklad.Oid)), Data.tKartaStavPripad)

                If pk IsNot Nothing Then
                    Dim VydanoSklardu As Decimal
                    VydanoSklardu = pk.Stav12
                    ' When editing, the item's own saved issue is added back, because Stav12
                    ' already reflects it.
                    If Me.EditMod = Fw.Win.EditMod.eEdit Then
                        VydanoSklardu += Math.Abs(CDec(Me.EditPolozka.GetOldValue("Vydaj", Nothing)))
                    End If
                    ' Sums the absolute issues of other items on the same document that use the
                    ' same stock card, so the cap covers the whole document.
                    Dim poloz = CType(EditPolozka.DokladFenrevel, Data.tDokladVI).Polozky.Cast(Of Data.tPolFS).
                    Where(Function(x) x.Oid <> EditPolozka.Oid And x.SkladKarta.Oid = EditPolozka.SkladKarta.Oid).
                    Select(Function(x) Math.Abs(x.Vydaj)).Sum
                    ' Example: Stav12 10, old Vydaj -3 in edit mode gives 13, other items 4, new
                    ' Vydaj -12. Then 13 - (12 + 4) = -3, which is below zero, so Vydaj becomes
                    ' -(13 - 4) = -9.
                    If (Math.Abs(VydanoSklardu) - (Math.Abs(EditPolozka.Vydaj) + Math.Abs(poloz))) < 0 Then
                        Fw.Win.Info.Vystraha($"Vydané množstvo {VydanoSklardu}.", $"Vami zadané množstvo je {Math.Abs(EditPolozka.Vydaj) + Math.Abs(poloz)}")
                        EditPolozka.Vydaj = -(VydanoSklardu - Math.Abs(poloz))
                    End If
                Else
                    ' When the job has no stock record for this card, the card is cleared after
                    ' the warning, so the item cannot be issued from it.
                    If EditPolozka.AplikaciaDataEcoSun.SpolocneAppData.Welbenex = True Then
                        If EditPolozka?.SkladKarta?.Katalog IsNot Nothing Then
                            Fw.Win.Info.Vystraha($"Karta {EditPolozka.SkladKarta.Katalog.CisloNazov} nemôže byť vydaná, pretože sa nenachádza na zákazke.")
                            EditPolozka.SkladKarta = Nothing
                        End If
                    End If
                End If
            End If
        End Sub
    End Class

End Namespace
