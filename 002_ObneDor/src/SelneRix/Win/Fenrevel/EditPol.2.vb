' Supports editing a document line item: it totals item amounts per original invoice and price,
' picks a VAT rate for a credit note, and checks the conditions for returning packaging. It also
' opens the storage-position dialog, adjusts the catalog filter when a checkbox changes, and
' derives an HS group from warehouse numbers. Other helpers apply a customer discount and copy an
' original invoice number onto items. Most helpers read shared form state such as ParentDoklad,
' EditPolozka and EditUnitOfWork, so they are only meaningful once an item and its parent document
' are loaded.
Option Compare Text

Imports System.Collections.Generic
Imports System.Data
Imports System.Linq
Imports DevExpress.Data.Filtering
Imports DevExpress.Map.Native
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraExport.Implementation
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Win.Info
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.PrepoctyOasis
Imports ObneDor.SelneRix.Data.StatickeMetody
Imports ObneDor.SelneRix.Win.Settings
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPol
    Inherits _frmEditDetail





    ''' <summary>
    ''' Adds the item's Vydaj into a two-level dictionary keyed by invoice number, then by
    ''' CenaBezDph, creating missing levels on the way. It changes the passed dictionary and returns
    ''' that same instance. Example: items for "F1" at price 10 with Vydaj 2 and 3 leave
    ''' slovnik("F1")(10) = 5.
    ''' </summary>
    Private Shared Function NaplnSlovnik(cisloFa As String, polozka As tPolFS, slovnik As Dictionary(Of String, Dictionary(Of Decimal, Decimal))) As Dictionary(Of String, Dictionary(Of Decimal, Decimal))
        If slovnik.ContainsKey(cisloFa) Then
            If slovnik(cisloFa).ContainsKey(polozka.CenaBezDph) Then
                slovnik(cisloFa)(polozka.CenaBezDph) += polozka.Vydaj
            Else
                slovnik(cisloFa).Add(polozka.CenaBezDph, polozka.Vydaj)
            End If
        Else
            slovnik.Add(cisloFa, New Dictionary(Of Decimal, Decimal))
            slovnik(cisloFa).Add(polozka.CenaBezDph, polozka.Vydaj)
        End If

        Return slovnik
    End Function

    Private Function DajPovodnuSadzbu(cisloFa As String, lcena As Decimal, lpolozky As List(Of tPolFS)) As tDphSadzba
        ' Takes the rate Oid of the first item whose document is an IFaDokladFS with the same
        ' original invoice number, the same net price and a nonzero Vydaj.
        Dim kto = lpolozky.Where(Function(x) TryCast(x.DokladFS, IFaDokladFS) IsNot Nothing AndAlso TryCast(x.DokladFS, IFaDokladFS).CisloPovodnejFA = cisloFa AndAlso x.CenaBezDph = lcena AndAlso x.Vydaj <> 0).Select(Function(x) DirectCast(x, tPol).DphSadzba.Oid).FirstOrDefault
        Dim dphSadzba As tDphSadzba = Nothing

        If kto.IsNotEmpty Then
            dphSadzba = EditUnitOfWork.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Oid = ?", kto))
        End If

        ' Falls back to the rate whose Percento equals the application's base VAT rate. This
        ' covers both no matching item and an Oid that is not found. The result can still be
        ' Nothing if no such rate exists.
        If dphSadzba Is Nothing Then
            dphSadzba = CType(EditUnitOfWork, UnitOfWorkSelneRix).FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento = ?", CType(EditUnitOfWork, UnitOfWorkSelneRix).AplikaciaDataSelneRix.ZakladnaSadzbaDPH))
        End If

        Return dphSadzba

    End Function

    ''' <summary>
    ''' Collects every violated condition instead of stopping at the first, so the caller can show
    ''' them all at once. An empty list means the packaging return may proceed.
    ''' </summary>
    Private Function VratPorusenePodmienky(obal As tPol) As List(Of ListRiadok)

        Dim lporuseneMenaData As New List(Of ListRiadok)

        If TryCast(ParentDoklad, tDokladFS) Is Nothing Then
            lporuseneMenaData.Add(New ListRiadok With {.Typ = ErrorType.Critical, .Text = "Funkcia môže byť spustená iba nad skladovým dokladom (tDokladFS - DL)."})
        End If

        If TryCast(ParentDoklad, tDokladFS) IsNot Nothing AndAlso Not CType(ParentDoklad, tDokladFS).DL Then
            lporuseneMenaData.Add(New ListRiadok With {.Typ = ErrorType.Critical, .Text = "Funkcia môže byť spustená iba nad skladovým dokladom (DL)."})
        End If

        If Not ParentDoklad.Dobropis Then
            lporuseneMenaData.Add(New ListRiadok With {.Typ = ErrorType.Critical, .Text = "Doklad musí byť dobropis."})
        End If

        If TryCast(obal, tPolFS) Is Nothing Then
            lporuseneMenaData.Add(New ListRiadok With {.Typ = ErrorType.Critical, .Text = "Funkcia môže byť spustená iba z položky skladového dokladu (tPolFS)."})
        End If

        If obal.SkladKarta Is Nothing Then
            lporuseneMenaData.Add(New ListRiadok With {.Typ = ErrorType.Critical, .Text = "Položka musí mať vybranú skladovú kartu."})
        ElseIf obal.SkladKarta.Typ <> eTypKarty.Obal Then
            lporuseneMenaData.Add(New ListRiadok With {.Typ = ErrorType.Critical, .Text = "Položka musí byť obal."})
        End If

        ' The returned quantity must be strictly negative, so zero also fails.
        If Not CDec(pbCalcEditKusy.EditValue) < 0 Then
            lporuseneMenaData.Add(New ListRiadok With {.Typ = ErrorType.Critical, .Text = "Vracané množstvo musí byť menšie od nuly."})
        End If

        Return lporuseneMenaData

    End Function

#Region "Rozne"

    ''' <summary>
    ''' Empty overridable hook, so it does nothing unless a derived form overrides it.
    ''' </summary>
    Public Overridable Sub SpustPrepocetObjemu()
    End Sub

#Region "Vznam"

    ''' <summary>
    ''' Only ever makes the button visible and never hides it, so its default visibility must be set
    ''' elsewhere.
    ''' </summary>
    Public Overridable Sub ViditelnostPrepocetObjemu()
        If AplikaciaData.SpolocneAppData.Benzol Then
            BarButtonPrepocetNafty.Visibility = BarItemVisibility.Always
        End If
    End Sub

#End Region

    Private Sub BarButtonItemSkladovePozicie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSkladovePozicie.ItemClick

        ' Commits pending editor input to the bound item so the dialog sees the current warehouse
        ' card.
        BindingContext(EditCollection).EndCurrentEdit()
        OtvorSkladovePozicie()

    End Sub

    ''' <summary>
    ''' Exits silently when the module is off, but warns when the card or catalog is missing or the
    ''' warehouse lacks multiple positions.
    ''' </summary>
    Private Sub OtvorSkladovePozicie()
        If ModulSkladovePozicie = False Then
            Exit Sub
        End If

        ' The null-conditional chain covers a missing item, card or catalog in one test.
        If EditPolozka?.SkladKarta?.Katalog Is Nothing Then
            Vystraha({"Skladová karta nie je zadaná!"})
            Exit Sub
        End If

        If Not EditPolozka.SkladKarta.Sklad.ViacnasobneSkladovePozicie Then
            Vystraha({"Sklad nemá zapnuté viacnásobné skladové pozície!"})
            Exit Sub
        End If

        Dim mySkladovePozicie As New GridSkladovePozicie(AplikaciaWinEcoSun, FindForm(), TryCast(EditPolozka, tPolFS))
        mySkladovePozicie.ShowDialogSun(Me)
    End Sub

    Private Sub pbCheckEditKomin_EditValueChanged(sender As Object, e As EventArgs) Handles pbCheckEditKomin.EditValueChanged

        ' The event can fire before the height editor exists, for example during form
        ' initialization.
        If pbCalcEditVyska Is Nothing Then Exit Sub

        If AplikaciaDataSelneRix.SpolocneAppData.Quatavia AndAlso pbCheckEditKomin.Checked Then
            CriteriaCustom = CriteriaOperator.Parse("isnull(Katalog.SkupinovaOid)=false and Katalog.SkupinovaOid <> ? and Typ=31", Guid.Empty)
        Else
            ' Unchecking clears the custom filter and resets the height to 0.
            CriteriaCustom = Nothing
            pbCalcEditVyska.EditValue = 0
        End If

        ' Re-runs the warehouse-change logic so the new CriteriaCustom takes effect.
        MenilSaSklad()

    End Sub


    Private Sub ZmenaHSPodlaSkladu()
        If AplikaciaDataSelneRix.SpolocneAppDataSelneRix.Welbenex Then
            ' Acts only when the parent form is an EditDoklad that has the HS lookup editor.
            If ParentDoklad IsNot Nothing _
                AndAlso VybranySklad IsNot Nothing _
                AndAlso TypeOf ParentPanel.ParentForm Is EditDoklad _
                AndAlso CType(ParentPanel.ParentForm, EditDoklad).pBLookUpEditXpcHS IsNot Nothing Then

                Dim DajHsPodlaSkladuVysledok = DajHSPodlaSkladu(VybranySklad.Cislo, ParentDoklad)

                ' The document's HS is replaced only when a group was found, it differs from the
                ' current one, and the movement code marks a received credit note.
                If DajHsPodlaSkladuVysledok.Item1 IsNot Nothing _
                    AndAlso DajHsPodlaSkladuVysledok.Item2 AndAlso DajHsPodlaSkladuVysledok.Item3 Then

                    ParentDoklad.HS = DajHsPodlaSkladuVysledok.Item1

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps the warehouse number to group "1", "2" or "3" by a substring test against
    ''' comma-separated lists, then loads the tHS with that Cislo. Example: "12" matches the second
    ''' list, giving "2". An unmatched number returns (Nothing, False, False).
    ''' </summary>
    Public Shared Function DajHSPodlaSkladu(vybranySkladCislo As String, doklad As tDoklad) As (hs As tHS, treba_zmenaHS As Boolean, je_prijatyDobropis As Boolean)

        Dim hs As tHS = Nothing
        Dim treba_zmenaHS = False
        Dim je_prijatyDobropis As Boolean = False

        Dim skladyAngl_cislaSkupin As String = "00,01,03,04,05,06"
        Dim skladySlovSK_cislaSkupin As String = "10,11,12,13,14"
        Dim skladySlovCZ_cislaSkupin As String = "20,21,23,24"

        Dim cislaSkupinVybranehoSkladu As String = String.Empty

        If skladyAngl_cislaSkupin.Contains(vybranySkladCislo) Then
            cislaSkupinVybranehoSkladu = "1"
        ElseIf skladySlovSK_cislaSkupin.Contains(vybranySkladCislo) Then
            cislaSkupinVybranehoSkladu = "2"
        ElseIf skladySlovCZ_cislaSkupin.Contains(vybranySkladCislo) Then
            cislaSkupinVybranehoSkladu = "3"
        End If

        If cislaSkupinVybranehoSkladu <> String.Empty Then
            hs = New XPQuery(Of tHS)(doklad.Uow).Where(Function(x) x.Cislo = cislaSkupinVybranehoSkladu).FirstOrDefault
            treba_zmenaHS = doklad.HS Is Nothing OrElse doklad.HS.Cislo <> cislaSkupinVybranehoSkladu
            ' Set when the document's movement type code is 254 or 255.
            je_prijatyDobropis = doklad.Typ?.TypPohybu IsNot Nothing AndAlso New Integer() {254, 255}.Contains(doklad.Typ.TypPohybu.Kod)
        End If

        Return (hs, treba_zmenaHS, je_prijatyDobropis)

    End Function

    ''' <summary>
    ''' Compares each warehouse's group with the previous warehouse's group only. Example:
    ''' {"01","12"} gives "1" then "2", so the result is True. An unmatched number such as "99"
    ''' resets the remembered group to empty, so {"01","99","12"} returns False.
    ''' </summary>
    Public Shared Function DajHSPodlaSkladu_suPolozkyZRoznychSkupinSkladov(vybraneSklady As List(Of String)) As Boolean

        Dim skladyAngl_cislaSkupin As String = "00,01,03,04,05,06"
        Dim skladySlovSK_cislaSkupin As String = "10,11,12,13,14"
        Dim skladySlovCZ_cislaSkupin As String = "20,21,23,24"
        Dim cislaSkupinVybranehoSkladu As String = String.Empty

        Dim suPolozkyZRoznychSkupinSkladov As Boolean = False

        For Each vybranySkladCislo In vybraneSklady

            Dim cislaSkupinVybranehoSkladu_docasne As String = String.Empty

            If skladyAngl_cislaSkupin.Contains(vybranySkladCislo) Then
                cislaSkupinVybranehoSkladu_docasne = "1"
            ElseIf skladySlovSK_cislaSkupin.Contains(vybranySkladCislo) Then
                cislaSkupinVybranehoSkladu_docasne = "2"
            ElseIf skladySlovCZ_cislaSkupin.Contains(vybranySkladCislo) Then
                cislaSkupinVybranehoSkladu_docasne = "3"
            End If

            If cislaSkupinVybranehoSkladu <> String.Empty AndAlso
               cislaSkupinVybranehoSkladu_docasne <> String.Empty AndAlso
               cislaSkupinVybranehoSkladu <> cislaSkupinVybranehoSkladu_docasne Then
                suPolozkyZRoznychSkupinSkladov = True
            End If

            ' The remembered group becomes the current one even when that is empty.
            cislaSkupinVybranehoSkladu = cislaSkupinVybranehoSkladu_docasne

        Next

        Return suPolozkyZRoznychSkupinSkladov

    End Function

    Private Sub UplatniZlavuEllarel()
        ' If the document or organization is missing, the nullable comparison yields Nothing,
        ' which AndAlso treats as False, so no discount is applied. MaZlavy prevents the discount
        ' from being applied twice.
        If AplikaciaDataSelneRix.SpolocneAppDataSelneRix.Ellarel AndAlso CType(EditPolozka.DokladFenrevel, tDokladFenrevelShop)?.Organizacia?.OdberatelskaZlava <> 0 AndAlso Not EditPolozka.MaZlavy Then
            ' Returns the name of the price member in use, which is then read and written by name.
            Dim aktualnaCena As String = EditPolozka.DokladFenrevel.AktualnaCenaPol()

            Dim zaokruhlovanie As Integer = CInt(AplikaciaDataSelneRix.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien)
            ' The discounted price is rounded using the global selling-price rounding setting.
            Dim zlavnenaCena As Decimal = PrepoctyOasis.VypocitajZlavuNaCene(EditPolozka.GetMemberValue(aktualnaCena), CType(EditPolozka.DokladFenrevel, tDokladFenrevelShop).Organizacia.OdberatelskaZlava, zaokruhlovanie)

            EditPolozka.SetMemberValue(aktualnaCena, zlavnenaCena)
            ' The flag is set on both the document and the item so later calls skip this block.
            EditPolozka.DokladFenrevel.MaZlavy = True
            CType(EditPolozka, tPol).MaZlavy = True
        End If
    End Sub

    Private Sub VlozCisloPovodnejFA_DoVsetkychPoloziek(cislo As String)
        'Vloz cislo povodne fakutry do vsetkych poloziek ktore este neobsahuju ziadnu FA
        If ParentDoklad?.PolozkyBase Is Nothing Then
            Exit Sub
        End If
        For Each polozkaXP As tPol In ParentDoklad.PolozkyBase
            ' The value is read by name. Nothing or a non-string value becomes an empty string,
            ' and whitespace-only values count as empty.
            Dim existujuceCisloFA As String = TryCast(polozkaXP.GetMemberValue("CisloPovodnejFA"), String)
            existujuceCisloFA = If(existujuceCisloFA, String.Empty).Trim()
            If existujuceCisloFA <> String.Empty Then
                'ma uz cislo povodnej faktury
                Continue For
            End If

            ' Only items without an original invoice number are overwritten, and existing values
            ' are kept.
            polozkaXP.SetMemberValue("CisloPovodnejFA", cislo)
        Next

    End Sub


#End Region

End Class
End Namespace
