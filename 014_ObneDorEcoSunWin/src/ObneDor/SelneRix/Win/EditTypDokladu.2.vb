' Sets up the counter-movement part of the document-type edit form for the chosen movement kind.
' NastavProtipohyb first resets captions, hides the warehouse and counter-type layout items and
' points the FA lookup back at ColProtiTyp. A Select Case on the kind's code then either hands off
' to NastavPrvkyProti with a partner code, or shows the layout items that kind needs and sets
' filter criteria on ColProtiTyp, ColProtiTyp2 and ColProtiTyp3, which decide which movement types
' the lookups offer. Those collections are form-level state shared with the rest of the partial
' class, and their criteria are not cleared here, so a branch that leaves a collection alone keeps
' the filter set by an earlier call. Codes from 400 to 499 get one more widening step after the
' Select.
Imports ObneDor.EcoSun.Win
Imports SelneRix.GLOBALS
Imports ObneDor.Fw.Data.App
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Gui
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports ObneDor.SelneRix.Data.ApexCfg

Namespace Global.ObneDor.EcoSun.Win

    Partial Public Class EditTypDokladu
        Inherits ObneDor.Fw.Win._frmEditDetail


        ''' <summary>
        ''' Call again whenever the movement kind changes, because visibility and filters depend
        ''' only on lDruh and on two global settings.
        ''' </summary>
        Private Sub NastavProtipohyb(lDruh As tTypPohybu)

            ' Captions are restored first because several branches overwrite them ("Typ výr.
            ' príkazu", "Typ prevodu", "Typ príjem HV" and others), and without this reset a
            ' caption from an earlier kind would remain.
            LayoutProtiTypObjFa.Text = "Typ pre FA"
            LayoutLayoutProtiTypCP_OBJ.Text = "Typ pre OBJ/PF"
            LayoutLayoutProtiTypCP_FA.Text = "Typ pre FA"
            LayoutLayoutProtiTypCP_FA.ContentVisible = True
            ' These layout items start hidden, so only the ones the matching Case turns on stay
            ' visible.
            laySklad.ContentVisible = False
            layProtiSklad.ContentVisible = False
            LayCtrProtiTyp.ContentVisible = False
            LayoutProtiTypObjFa.ContentVisible = False
            LayoutLayoutProtiTypCP_OBJ.ContentVisible = False
            LayoutLayoutProtiTypCP_FA.ContentVisible = False
            ' Default binding for the FA lookup. Several branches rebind it to ColProtiTyp2 or
            ' ColProtiTyp3, and this reset keeps such a rebind from carrying over into the next
            ' kind.
            BLookUpEditCP_FA.Properties.DataSource = ColProtiTyp

            ' With lDruh Nothing, the null-conditional access gives Nothing instead of throwing,
            ' so no Case matches and only the reset above takes effect.
            Select Case lDruh?.Kod
                ' Each of these codes is passed on with its partner code. 152–155 and 252–255 pair
                ' across a gap of 100 in both directions (153 gives 253, 253 gives 153), while 251
                ' and 257 both give 151.
                Case 153
                    NastavPrvkyProti(253)
                Case 253
                    NastavPrvkyProti(153)
                Case 251
                    NastavPrvkyProti(151)
                Case 154
                    NastavPrvkyProti(254)
                Case 254
                    NastavPrvkyProti(154)
                Case 155
                    NastavPrvkyProti(255)
                Case 255
                    NastavPrvkyProti(155)
                Case 152
                    NastavPrvkyProti(252)
                Case 252
                    NastavPrvkyProti(152)
                Case 257
                    NastavPrvkyProti(151)
                Case 400
                    ' The range is inclusive (200 to 205). The widening after the Select adds
                    ' every valid code from 201 up, so the final list holds 200 plus every valid
                    ' code of 201 or higher.
                    ColProtiTyp.Criteria = CriteriaOperator.Parse("TypPohybu.Kod>=? and TypPohybu.Kod<=? and (isnull(Neplatny) OR Neplatny = False)", 200, 205)
                    LayoutProtiTypObjFa.ContentVisible = True

                    ' The production-order field shows only when FenrevelModulyRozsirenaVyroba is set,
                    ' and then lists codes 700–799 from ColProtiTyp2.
                    If AplikaciaData.Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
                        LayoutLayoutProtiTypCP_FA.ContentVisible = True
                        LayoutLayoutProtiTypCP_FA.Text = "Typ výr. príkazu"
                        ColProtiTyp2.Criteria = CriteriaOperator.Parse("TypPohybu.Kod>=? and TypPohybu.Kod<=? and (isnull(Neplatny) OR Neplatny = False)", 700, 799)
                        BLookUpEditCP_FA.Properties.DataSource = ColProtiTyp2
                    End If

                ' For 415–419 the list is 201 plus the code minus 200 (415 gives {201, 215}), with
                ' validity added by And so it applies to both values. The widening at the end then
                ' also admits every valid code of 201 or higher.
                Case 415
                    ColProtiTyp.Criteria = New InOperator("TypPohybu.Kod", New Integer() {201, 215})
                    ColProtiTyp.Criteria = CriteriaOperator.And(ColProtiTyp.Criteria, CriteriaOperator.Parse("isnull(Neplatny) OR Neplatny = False"))
                    LayoutProtiTypObjFa.ContentVisible = True

                    ' Same optional production-order block as for 400, repeated in each of these
                    ' branches.
                    If AplikaciaData.Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
                        LayoutLayoutProtiTypCP_FA.ContentVisible = True
                        LayoutLayoutProtiTypCP_FA.Text = "Typ výr. príkazu"
                        ColProtiTyp2.Criteria = CriteriaOperator.Parse("TypPohybu.Kod>=? and TypPohybu.Kod<=? and (isnull(Neplatny) OR Neplatny = False)", 700, 799)
                        BLookUpEditCP_FA.Properties.DataSource = ColProtiTyp2
                    End If

                Case 416
                    ColProtiTyp.Criteria = New InOperator("TypPohybu.Kod", New Integer() {201, 216})
                    ColProtiTyp.Criteria = CriteriaOperator.And(ColProtiTyp.Criteria, CriteriaOperator.Parse("isnull(Neplatny) OR Neplatny = False"))
                    LayoutProtiTypObjFa.ContentVisible = True

                    If AplikaciaData.Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
                        LayoutLayoutProtiTypCP_FA.ContentVisible = True
                        LayoutLayoutProtiTypCP_FA.Text = "Typ výr. príkazu"
                        ColProtiTyp2.Criteria = CriteriaOperator.Parse("TypPohybu.Kod>=? and TypPohybu.Kod<=? and (isnull(Neplatny) OR Neplatny = False)", 700, 799)
                        BLookUpEditCP_FA.Properties.DataSource = ColProtiTyp2
                    End If

                Case 417
                    ColProtiTyp.Criteria = New InOperator("TypPohybu.Kod", New Integer() {201, 217})
                    ColProtiTyp.Criteria = CriteriaOperator.And(ColProtiTyp.Criteria, CriteriaOperator.Parse("isnull(Neplatny) OR Neplatny = False"))
                    LayoutProtiTypObjFa.ContentVisible = True

                    If AplikaciaData.Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
                        LayoutLayoutProtiTypCP_FA.ContentVisible = True
                        LayoutLayoutProtiTypCP_FA.Text = "Typ výr. príkazu"
                        ColProtiTyp2.Criteria = CriteriaOperator.Parse("TypPohybu.Kod>=? and TypPohybu.Kod<=? and (isnull(Neplatny) OR Neplatny = False)", 700, 799)
                        BLookUpEditCP_FA.Properties.DataSource = ColProtiTyp2
                    End If

                Case 418
                    ColProtiTyp.Criteria = New InOperator("TypPohybu.Kod", New Integer() {201, 218})
                    ColProtiTyp.Criteria = CriteriaOperator.And(ColProtiTyp.Criteria, CriteriaOperator.Parse("isnull(Neplatny) OR Neplatny = False"))
                    LayoutProtiTypObjFa.ContentVisible = True

                    If AplikaciaData.Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
                        LayoutLayoutProtiTypCP_FA.ContentVisible = True
                        LayoutLayoutProtiTypCP_FA.Text = "Typ výr. príkazu"
                        ColProtiTyp2.Criteria = CriteriaOperator.Parse("TypPohybu.Kod>=? and TypPohybu.Kod<=? and (isnull(Neplatny) OR Neplatny = False)", 700, 799)
                        BLookUpEditCP_FA.Properties.DataSource = ColProtiTyp2
                    End If

                Case 419
                    ColProtiTyp.Criteria = New InOperator("TypPohybu.Kod", New Integer() {201, 219})
                    ColProtiTyp.Criteria = CriteriaOperator.And(ColProtiTyp.Criteria, CriteriaOperator.Parse("isnull(Neplatny) OR Neplatny = False"))
                    LayoutProtiTypObjFa.ContentVisible = True

                    If AplikaciaData.Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
                        LayoutLayoutProtiTypCP_FA.ContentVisible = True
                        LayoutLayoutProtiTypCP_FA.Text = "Typ výr. príkazu"
                        ColProtiTyp2.Criteria = CriteriaOperator.Parse("TypPohybu.Kod>=? and TypPohybu.Kod<=? and (isnull(Neplatny) OR Neplatny = False)", 700, 799)
                        BLookUpEditCP_FA.Properties.DataSource = ColProtiTyp2
                    End If

                ' For this kind the warehouse and counter-warehouse fields appear, and the
                ' collections swap roles: with the flag on, the production-order list (700–799)
                ' goes into ColProtiTyp and the FA lookup reads ColProtiTyp.
                Case 425
                    laySklad.ContentVisible = True
                    layProtiSklad.ContentVisible = True
                    LayoutLayoutProtiTypCP_OBJ.ContentVisible = True

                    If AplikaciaData.Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
                        LayoutLayoutProtiTypCP_FA.ContentVisible = True
                        LayoutLayoutProtiTypCP_FA.Text = "Typ výr. príkazu"
                        ' The widening at the end ORs this with "code 201 or higher", so the
                        ' lookup ends up offering every valid code from 201 up, for example 250 as
                        ' well as 710. With the flag off, ColProtiTyp keeps whatever criteria an
                        ' earlier call left, and that filter is what gets widened.
                        ColProtiTyp.Criteria = CriteriaOperator.Parse("TypPohybu.Kod>=? and TypPohybu.Kod<=? and (isnull(Neplatny) OR Neplatny = False)", 700, 799)
                        BLookUpEditCP_FA.Properties.DataSource = ColProtiTyp
                    End If

                    LayoutLayoutProtiTypCP_OBJ.Text = "Typ prevodu"
                    ' Exactly the two codes 250 and 253 are allowed, not the range between them.
                    ColProtiTyp2.Criteria = New InOperator("TypPohybu.Kod", New Integer() {250, 253})
                    ColProtiTyp2.Criteria = CriteriaOperator.And(ColProtiTyp2.Criteria, CriteriaOperator.Parse("(isnull(Neplatny) OR Neplatny = False)"))

                ' Only codes 100, 101 and 102 come from this branch. After the widening at the
                ' end, a valid 300 is also offered, but a 150 is not.
                Case 450 'obj
                    ColProtiTyp.Criteria = New InOperator("TypPohybu.Kod", New Integer() {100, 101, 102})
                    ColProtiTyp.Criteria = CriteriaOperator.And(ColProtiTyp.Criteria, CriteriaOperator.Parse("isnull(Neplatny) OR Neplatny = False"))
                    LayoutProtiTypObjFa.ContentVisible = True

                    If AplikaciaData.Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
                        LayoutLayoutProtiTypCP_FA.ContentVisible = True
                        LayoutLayoutProtiTypCP_FA.Text = "Typ výr. príkazu"
                        ColProtiTyp2.Criteria = CriteriaOperator.Parse("TypPohybu.Kod>=? and TypPohybu.Kod<=? and (isnull(Neplatny) OR Neplatny = False)", 700, 799)
                        BLookUpEditCP_FA.Properties.DataSource = ColProtiTyp2
                    End If

                ' For 465–468 the list is 101 plus the code minus 350 (466 gives {101, 116}), and
                ' the widening at the end still applies.
                Case 465
                    ColProtiTyp.Criteria = New InOperator("TypPohybu.Kod", New Integer() {101, 115})
                    ColProtiTyp.Criteria = CriteriaOperator.And(ColProtiTyp.Criteria, CriteriaOperator.Parse("isnull(Neplatny) OR Neplatny = False"))
                    LayoutProtiTypObjFa.ContentVisible = True

                    If AplikaciaData.Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
                        LayoutLayoutProtiTypCP_FA.ContentVisible = True
                        LayoutLayoutProtiTypCP_FA.Text = "Typ výr. príkazu"
                        ColProtiTyp2.Criteria = CriteriaOperator.Parse("TypPohybu.Kod>=? and TypPohybu.Kod<=? and (isnull(Neplatny) OR Neplatny = False)", 700, 799)
                        BLookUpEditCP_FA.Properties.DataSource = ColProtiTyp2
                    End If

                Case 466
                    ColProtiTyp.Criteria = New InOperator("TypPohybu.Kod", New Integer() {101, 116})
                    ColProtiTyp.Criteria = CriteriaOperator.And(ColProtiTyp.Criteria, CriteriaOperator.Parse("isnull(Neplatny) OR Neplatny = False"))
                    LayoutProtiTypObjFa.ContentVisible = True

                    If AplikaciaData.Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
                        LayoutLayoutProtiTypCP_FA.ContentVisible = True
                        LayoutLayoutProtiTypCP_FA.Text = "Typ výr. príkazu"
                        ColProtiTyp2.Criteria = CriteriaOperator.Parse("TypPohybu.Kod>=? and TypPohybu.Kod<=? and (isnull(Neplatny) OR Neplatny = False)", 700, 799)
                        BLookUpEditCP_FA.Properties.DataSource = ColProtiTyp2
                    End If

                Case 467
                    ColProtiTyp.Criteria = New InOperator("TypPohybu.Kod", New Integer() {101, 117})
                    ColProtiTyp.Criteria = CriteriaOperator.And(ColProtiTyp.Criteria, CriteriaOperator.Parse("isnull(Neplatny) OR Neplatny = False"))
                    LayoutProtiTypObjFa.ContentVisible = True

                    If AplikaciaData.Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
                        LayoutLayoutProtiTypCP_FA.ContentVisible = True
                        LayoutLayoutProtiTypCP_FA.Text = "Typ výr. príkazu"
                        ColProtiTyp2.Criteria = CriteriaOperator.Parse("TypPohybu.Kod>=? and TypPohybu.Kod<=? and (isnull(Neplatny) OR Neplatny = False)", 700, 799)
                        BLookUpEditCP_FA.Properties.DataSource = ColProtiTyp2
                    End If

                Case 468
                    ColProtiTyp.Criteria = New InOperator("TypPohybu.Kod", New Integer() {101, 118})
                    ColProtiTyp.Criteria = CriteriaOperator.And(ColProtiTyp.Criteria, CriteriaOperator.Parse("isnull(Neplatny) OR Neplatny = False"))
                    LayoutProtiTypObjFa.ContentVisible = True

                    If AplikaciaData.Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
                        LayoutLayoutProtiTypCP_FA.ContentVisible = True
                        LayoutLayoutProtiTypCP_FA.Text = "Typ výr. príkazu"
                        ColProtiTyp2.Criteria = CriteriaOperator.Parse("TypPohybu.Kod>=? and TypPohybu.Kod<=? and (isnull(Neplatny) OR Neplatny = False)", 700, 799)
                        BLookUpEditCP_FA.Properties.DataSource = ColProtiTyp2
                    End If

                ' Both items are shown. The FA lookup keeps the ColProtiTyp binding from the top,
                ' so it lists 200–220. Since 500 lies outside 400–499, no widening follows.
                Case 500
                    ColProtiTyp.Criteria = CriteriaOperator.Parse("TypPohybu.Kod>=? and TypPohybu.Kod<=? and (isnull(Neplatny) OR Neplatny = False)", 200, 220)
                    ColProtiTyp2.Criteria = CriteriaOperator.Parse("TypPohybu.Kod>=? and TypPohybu.Kod<=? and (isnull(Neplatny) OR Neplatny = False)", 400, 450)
                    LayoutLayoutProtiTypCP_OBJ.ContentVisible = True
                    LayoutLayoutProtiTypCP_FA.ContentVisible = True

                ' Only the OBJ/PF item is shown, and only ColProtiTyp2 gets a new filter.
                Case 550
                    ColProtiTyp2.Criteria = CriteriaOperator.Parse("TypPohybu.Kod>=? and TypPohybu.Kod<=? and (isnull(Neplatny) OR Neplatny = False)", 450, 499)
                    LayoutLayoutProtiTypCP_OBJ.ContentVisible = True

                ' The HV-receipt item always lists code 152. The material-transfer item, filtered
                ' to 253, appears only when the global setting does not allow HV receipt without a
                ' transfer.
                Case 700, 701
                    LayoutLayoutProtiTypCP_OBJ.ContentVisible = True
                    LayoutLayoutProtiTypCP_OBJ.Text = "Typ príjem HV"
                    ColProtiTyp2.Criteria = CriteriaOperator.Parse("TypPohybu.Kod=? and (isnull(Neplatny) OR Neplatny = False)", 152)

                    ' When the setting is on, the transfer item stays hidden and ColProtiTyp keeps
                    ' its previous criteria.
                    If Not ADE.Nastavenia.GlobalOasis.VpPovolitPrijemHVbezPrevodu Then
                        LayoutProtiTypObjFa.ContentVisible = True
                        LayoutProtiTypObjFa.Text = "Typ prevod mat."
                        ColProtiTyp.Criteria = CriteriaOperator.Parse("TypPohybu.Kod=? and (isnull(Neplatny) OR Neplatny = False)", 253)
                    End If

                ' This kind is the only one here that uses all three collections. ColProtiTyp2
                ' holds 151 for HV receipt, ColProtiTyp holds the issue codes, and ColProtiTyp3,
                ' bound to the FA lookup, holds 253 for material transfer.
                Case 702
                    LayoutLayoutProtiTypCP_OBJ.ContentVisible = True
                    LayoutLayoutProtiTypCP_OBJ.Text = "Typ príjem HV"
                    ColProtiTyp2.Criteria = CriteriaOperator.Parse("TypPohybu.Kod=? and (isnull(Neplatny) OR Neplatny = False)", 151)
                    LayoutProtiTypObjFa.ContentVisible = True
                    LayoutProtiTypObjFa.Text = "Typ výdaj z NV"
                    ColProtiTyp.Criteria = CriteriaOperator.Parse("TypPohybu.Kod=? or TypPohybu.Kod=? and (isnull(Neplatny) OR Neplatny = False)", 250, 252)
                    LayoutLayoutProtiTypCP_FA.ContentVisible = True
                    LayoutLayoutProtiTypCP_FA.Text = "Typ prevod mat."
                    BLookUpEditCP_FA.Properties.DataSource = ColProtiTyp3
                    ColProtiTyp3.Criteria = CriteriaOperator.Parse("TypPohybu.Kod=? and (isnull(Neplatny) OR Neplatny = False)", 253)
            End Select

            ' The lower bound 400 is included and 500 is excluded, so every 4xx branch above, 425
            ' among them, is widened and 500 is not. The existing criteria are kept and combined
            ' by Or, so the result can only grow the list. For 415 the filter becomes {201, 215}
            ' or code of 201 or higher, both restricted to valid entries.
            If lDruh?.Kod >= 400 AndAlso lDruh?.Kod < 500 Then
                ColProtiTyp.Criteria = CriteriaOperator.Or(ColProtiTyp.Criteria, CriteriaOperator.Parse("TypPohybu.Kod>=?  and (isnull(Neplatny) OR Neplatny = False)", 201))
            End If
        End Sub

    End Class

End Namespace
