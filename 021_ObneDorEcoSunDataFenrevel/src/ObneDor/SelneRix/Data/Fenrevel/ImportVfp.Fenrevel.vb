' Imports rows from Visual FoxPro DBF tables into XPO business objects: group cards and
' warehouses. Each import method turns a DataRow into a typed record with DajVfpDbf, looks for an
' existing object by its number and works inside the caller's unit of work, committing before it
' returns. Group cards are only ever created and never updated, while warehouses are rewritten on
' every import. When a warehouse import gets a helper, it also chains into importing that
' warehouse's cards and packaging.
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data.Fenrevel

    Partial Public Class ImportVfpFENREVEL
        Inherits ImportVfpSelnerix

        ' ZoznamObjektov is declared (with New) in ImportVfpFENREVEL.vb

#Const zap298 = 1
#If zap298 Then

        Private Sub ImportSkupinovaKarta(ByVal row As DataRow, ByVal uow As UnitOfWorkSelneRix)
            Dim FENREVEL As Dbf.Import.SkupKar = DajVfpDbf(Of Dbf.Import.SkupKar)(row)

            Dim skupkartaOid As Guid
            ' The stored number is upper-cased before being compared with Cmat_skup exactly as the
            ' source gives it.
            Dim skupkarta As tSkupinovaKarta = uow.FindObject(Of tSkupinovaKarta)(CriteriaOperator.Parse(String.Format("Upper({0}) = ?", NameOf(skupkarta.Cislo)), FENREVEL.Cmat_skup))

            ' An existing card keeps its Oid; a missing one gets a fresh Guid, used only on
            ' creation below.
            If skupkarta Is Nothing Then
                skupkartaOid = Guid.NewGuid()
            Else
                skupkartaOid = skupkarta.Oid
            End If

            ' Only missing cards are filled from the row, so an existing card stays as it is.
            If skupkarta Is Nothing Then
                skupkarta = New tSkupinovaKarta(uow)
                lOrginalOID.PridelVlastnikaZaznamu(skupkarta)
                skupkarta.Oid = skupkartaOid
                skupkarta.WriteLog = False

                skupkarta.Cislo = FENREVEL.Cmat_skup
                skupkarta.Nazov = FENREVEL.Nazov
                skupkarta.Nazov2 = FENREVEL.Nazov2
                skupkarta.Nazov3 = FENREVEL.Nazov3
                skupkarta.JazykNazov1 = FENREVEL.J_NAZOV1
                skupkarta.JazykNazov2 = FENREVEL.J_NAZOV2
                skupkarta.JazykNazov3 = FENREVEL.J_NAZOV3
                skupkarta.JazykNazov4 = FENREVEL.J_NAZOV4
                skupkarta.Popis = FENREVEL.Popis

                zapisLogovyRiadok("*")
                InfoText = "Nová skupinová karta: " & FENREVEL.Cmat_skup
                zapisLogovyRiadok(InfoText)
            End If

            ' Commits on every row, even when nothing was created.
            uow.CommitChanges()

        End Sub

        Private Sub ImportSklad(ByVal row As DataRow, ByVal uow As UnitOfWorkSelneRix, ByVal ImportHelper As ImportVfp.DbfImportHelper)
            Dim FENREVEL As Dbf.Import.Sklady = DajVfpDbf(Of Dbf.Import.Sklady)(row)

            ' True unless s_vazba is "V" in any case, so "v" gives False and "" gives True; it
            ' ends up in Neviazany.
            Dim lVratenaSuma As Boolean = IIf(FENREVEL.s_vazba.ToUpper.Equals("V"), False, True)

            Dim SkladOid As Guid
            Dim Sklad As tSklad = uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("Upper({0}) = ?", NameOf(Sklad.Cislo)), FENREVEL.sklad))

            If Sklad Is Nothing Then
                SkladOid = Guid.NewGuid()
            Else
                SkladOid = Sklad.Oid
            End If

            ' When the number finds nothing, the original-OID records for group SKLA are consulted
            ' with the source number, and an object is then looked up by SkladOid.
            If Sklad Is Nothing Then
                Dim lNovy As Boolean = lOrginalOID.GetOidOrginal(uow, OriginalOID.HladaneSkupiny.SKLA, FENREVEL.sklad, SkladOid)
                Sklad = lOrginalOID.GetObjectByKey(Of tSklad)(uow, SkladOid)
            End If

            ' A new warehouse is created only when both lookups fail.
            If Sklad Is Nothing Then
                Sklad = New tSklad(uow)
                lOrginalOID.PridelVlastnikaZaznamu(Sklad)
                Sklad.Oid = SkladOid
                Sklad.WriteLog = False

                InfoText = "Novy sklad: " & FENREVEL.sklad
                zapisLogovyRiadok(InfoText)
            End If

            ' Fields are overwritten on each import, for both existing and new warehouses.
            If Sklad IsNot Nothing Then
                Sklad.Cislo = replaceDotCarka(FENREVEL.sklad)
                Sklad.Nazov = FENREVEL.nazov
                Sklad.Neviazany = lVratenaSuma
                ' Only "z" or "Z" marks the warehouse as Zapozickovy.
                Sklad.Zapozickovy = IIf(FENREVEL.zapoz.ToLower = "z", True, False)
                Sklad.UcetObstarania = GetAnalytika(uow, FENREVEL.ucet_s1)
                Sklad.UcetSkladovy = GetAnalytika(uow, FENREVEL.ucet_s2)
                Sklad.UcetNakladovy = GetAnalytika(uow, FENREVEL.ucet_s3)
                Sklad.UcetVynosovy = GetAnalytika(uow, FENREVEL.ucet_s4)
                Sklad.Ucet1 = GetAnalytika(uow, FENREVEL.ucet_v1)
                Sklad.Ucet2 = GetAnalytika(uow, FENREVEL.ucet_v2)
                Sklad.Ucet3 = GetAnalytika(uow, FENREVEL.ucet_v3)
                Sklad.Ucet4 = GetAnalytika(uow, FENREVEL.ucet_v4)

                ' An empty hs leaves the current HS untouched instead of clearing it.
                If Not String.IsNullOrEmpty(FENREVEL.hs) Then
                    Sklad.HS = DajObjekt(Of CostCenter)(NameOf(Sklad.HS.Cislo), FENREVEL.hs, uow)
                End If

                ' Only "n" or "N" sets Nezavisly.
                Sklad.Nezavisly = IIf(FENREVEL.n_sklc.ToLower = "n", True, False)

                uow.CommitChanges()
            End If

            ' The helper gets the warehouse before its cards and packaging are imported, which
            ' happens only after the warehouse itself is committed.
            If ImportHelper IsNot Nothing Then
                ImportHelper.Sklad = Sklad
                ImportFenrevelSkladKarty(Sklad, uow)
                ImportFenrevelOddelObaly(Sklad, uow)
            End If

            ' Commits whatever the card and packaging imports added.
            uow.CommitChanges()

        End Sub

        ''' <summary>
        ''' Reports only whether the key is present; the stored value is ignored.
        ''' </summary>
        Private Function NajdiCiExistuje(ByVal ZoznamObjektov As Dictionary(Of String, String), ByVal CoHladam As String) As Boolean
            Dim NiecJe As String = ""
            If ZoznamObjektov.TryGetValue(CoHladam, NiecJe) Then
                NajdiCiExistuje = True
            Else
                NajdiCiExistuje = False
            End If

        End Function
#End If   'Pokus
    End Class
End Namespace
