' Part of the EditProjekt form for editing a case (tPripad). It reshapes the form when the case
' type, organization or complaint type changes, and fills in related data on user actions.
' AktualizujKategorie sets the icon and caption and filters the status and category collections by
' type. The organization handler rebuilds the dependent lookups, the ICO field and the window
' title. AplikujSablonu copies a chosen template's tasks into the case and queues them through the
' shared ulohyMail list and the posliMailNovaSablona flag. NastavCisloDokladu and the
' complaint-type handler build case numbers from a prefix through GetMaxFieldValueByPrefix, and
' Option Compare Text makes string comparisons in this file case-insensitive.
Option Compare Text

Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.Drawing
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository


Partial Public Class EditProjekt
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' The editor's EditValue is cast straight to eTypPripadu, so it must hold a type value. Each
    ''' branch picks an icon, a group caption and, under some installation flags, a caption swapped
    ''' through the DajText helpers. A type not listed in the Select leaves the icon and caption as
    ''' they were.
    ''' </summary>
    Public Sub AktualizujKategorie(ByVal LookUp As bImageComboBoxEdit)

        Dim aTypPripadu As eTypPripadu

        aTypPripadu = DirectCast(LookUp.EditValue, eTypPripadu)


        Select Case aTypPripadu

            Case eTypPripadu.Obchod
                Me.Icon = My.Resources.BO_lead1
                Me.GroupProjekt.CaptionImage = My.Resources.BO_Lead
                Me.GroupProjekt.Text = My.Resources.Obchodný_prípad
                ' Brarotor is tested before Garmedex, so when both flags are set only the Brarotor
                ' text is used.
                If AplikaciaData.SpolocneAppData.Brarotor Then
                    Me.GroupProjekt.Text = CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).DajTextBrarotor(My.Resources.Obchodný_prípad, My.Resources.Kampaň)
                ElseIf AplikaciaData.SpolocneAppData.Garmedex Then
                    Me.GroupProjekt.Text = CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).DajTextGarmedex(My.Resources.Obchodný_prípad, My.Resources.Cenová_ponuka0)
                End If

                ' Each listed type except Reklamácia makes this group visible. Reklamácia keeps
                ' whatever visibility the group already had.
                LayoutControlGroup7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            Case eTypPripadu.Servis
                Me.Icon = My.Resources.BO_servis1
                Me.GroupProjekt.CaptionImage = My.Resources.BO_servis
                Me.GroupProjekt.Text = My.Resources.Servisný_prípad
                If AplikaciaData.SpolocneAppData.Garmedex Then Me.GroupProjekt.Text = CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).DajTextGarmedex(My.Resources.Servisný_prípad, My.Resources.Rokovanie)
                LayoutControlGroup7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            Case eTypPripadu.Projekt
                Me.Icon = My.Resources.Project_Centre2
                Me.GroupProjekt.CaptionImage = My.Resources.Project_Centre1
                ' zbytočne sa prepíšu, ale možno bude dohodnutá situácia kedy niekde iné bude napr. Kampaň (Brarotor)
                Me.GroupProjekt.Text = CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).DajTextPravnik(My.Resources.Projekt, My.Resources.Spis)
                Me.GroupProjekt.Text = CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).DajTextHotel(My.Resources.Projekt, My.Resources.Akcia)
                LayoutControlGroup7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            Case eTypPripadu.Schvaľovanie
                Me.Icon = My.Resources.document_check1
                Me.GroupProjekt.CaptionImage = My.Resources.document_check
                Me.GroupProjekt.Text = My.Resources.Schvaľovanie
                LayoutControlGroup7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            Case eTypPripadu.Zákazka
                Me.Icon = My.Resources.zakazka1
                Me.GroupProjekt.CaptionImage = My.Resources.zakazka
                Me.GroupProjekt.Text = My.Resources.Zákazka
                If AplikaciaData.SpolocneAppData.Garmedex Then Me.GroupProjekt.Text = CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).DajTextGarmedex(My.Resources.Zákazka, My.Resources.Služobná_cesta0)
                LayoutControlGroup7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            Case eTypPripadu.Reklamácia
                Me.Icon = My.Resources.reklamacia1
                Me.GroupProjekt.CaptionImage = My.Resources.reklamacia
                Me.GroupProjekt.Text = My.Resources.Reklamácia
        End Select

        ' The window title follows the caption chosen above. SetFormText may later replace it with
        ' the description and organization name.
        Me.Text = GroupProjekt.Text


        If Not IsDBNull(aTypPripadu) Then

            ' v Conditiones nemôže byť null na obsažení v multi enume v ESW - lebo paevýraz je retazec
            ' V telvinor nech sú úplne všetky stavy
            If Not AplikaciaData.SpolocneAppData.Telvinor Then
                ' Statuses stored with Typ -1 stay available whatever type is chosen. The enum is
                ' passed as Integer to match how Typ is compared in the criteria.
                StavXPCollectionSun.Criteria = CriteriaOperator.Parse("Typ=? Or Typ=-1", CInt(aTypPripadu))
                StavXPCollectionSun.Reload()
            End If
            ' Both category collections get the same type filter, but only the first is reloaded
            ' here. That makes its Count below reflect the new filter.
            KategoriaXPCollectionSun.Criteria = CriteriaOperator.Parse("Typ=?", CInt(aTypPripadu))
            Kategoria2XPCollectionSun.Criteria = CriteriaOperator.Parse("Typ=?", CInt(aTypPripadu))
            KategoriaXPCollectionSun.Reload()

            'Dôvod tejto podmienky bol prestav v Data CRM, kde som správne nenašiel potom všetky kategórie bez filtra
            If KategoriaXPCollectionSun.Count > 0 Then
            Else
                ' When no category exists for the chosen type, the selected category is cleared so
                ' that one from another type does not stay on the case.
                BLookUpKategoria.EditValue = DBNull.Value
            End If

        End If

    End Sub

    ''' <summary>
    ''' Welnedor only: shows the full name of the organization's RiadiacaOsoba, read as a dynamic
    ''' member. If that person is missing, the null-conditional gives Nothing; with no organization
    ''' the field gets an empty string.
    ''' </summary>
    Private Sub NastavTextRiadiacejOsoby(ByVal Organizacia As tOrganizacia)

        ' cez enhancement
        If AplikaciaData.SpolocneAppData.Welnedor Then
            If Organizacia IsNot Nothing Then
                BTextEditMiesto.EditValue = Organizacia.GetMemberValue("RiadiacaOsoba")?.CeleMeno
            Else
                BTextEditMiesto.EditValue = String.Empty
            End If
        End If

    End Sub

    ''' <summary>
    ''' The title is the case description, plus " • " and the organization name when the edited case
    ''' has one. Both come from EditObjectProjekt, so a description "Oprava" with organization
    ''' "Alfa" gives "Oprava • Alfa".
    ''' </summary>
    Private Sub SetFormText(ByVal Organizacia As tOrganizacia)

        Me.Text = String.Format("{0}", EditObjectProjekt.Popis)
        If EditObjectProjekt.Organizacia IsNot Nothing Then Me.Text = String.Format("{0} • {1}", Me.Text, EditObjectProjekt.Organizacia.Nazov)

    End Sub

    ''' <summary>
    ''' The dependent lookup filters are rebuilt first. Then ICO, title and the controlling-person
    ''' text follow the new organization, or are cleared when the value is empty.
    ''' </summary>
    Private Sub BLookUpEditOrganizacia_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BGridLookUpEditOrganizacia.EditValueChanged

        ' ak si zmeni alebo zadá organizaciu zmení aj ICO - Text
        NastavLookupyPodlaOrganizacie()

        If MaHodnotu(sender.EditValue) Then
            SetFormText(CType(sender.EditValue, tOrganizacia))
            BTextEditICO.EditValue = CType(sender.EditValue, tOrganizacia).ICO
            NastavTextRiadiacejOsoby(CType(sender.EditValue, tOrganizacia))
            If AplikaciaData.SpolocneAppData.ElneNex Then
                ' Under ElneNex the person list is limited to people of the chosen organization.
                Osoby.FixedFilterCriteria = Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Organizacia"), CType(sender.EditValue, tOrganizacia))
            End If
        Else
            SetFormText(Nothing)
            BTextEditICO.EditValue = String.Empty
            NastavTextRiadiacejOsoby(Nothing)
        End If


        ' The person is cleared only once the form is Loaded, so a value set while the form is
        ' being filled is kept.
        If AplikaciaData.SpolocneAppData.ElneNex And Loaded Then
            BLookUpEditXnoZiskalOsoba.EditValue = Nothing
        End If


    End Sub

    ''' <summary>
    ''' The order matters for Telvinor: the parent-project filter set just before is read back and
    ''' extended with Typ = Projekt.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()

        Dim aFilter As CriteriaOperator = Nothing


        ' With CrmZmenaOrgPodpripadu on, the parent-project lookup gets no organization filter
        ' here.
        If Not AplikaciaData.Nastavenia.Global.CrmZmenaOrgPodpripadu Then
            SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditNadProjekt, BGridLookUpEditOrganizacia)
        End If

        If AplikaciaData.SpolocneAppData.Telvinor Then
            ' iba nadprojekt
            If BGridLookUpEditNadProjekt.Properties.DataSource IsNot Nothing Then

                ' Telvinor adds a Typ = Projekt condition with And to the lookup's existing fixed
                ' filter.
                aFilter = CType(BGridLookUpEditNadProjekt.Properties.DataSource, XPServerCollectionSourceSun).FixedFilterCriteria
                Dim aOprProjekt = CriteriaOperator.Parse("Typ = ?", eTypPripadu.Projekt)
                ' GroupOperator.Combine ignores a null operand. With no existing fixed filter, the
                ' result is just Typ = Projekt.
                aFilter = GroupOperator.Combine(GroupOperatorType.And, aFilter, aOprProjekt)
                CType(BGridLookUpEditNadProjekt.Properties.DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = aFilter
            End If
        End If


        ' Establishments are filtered by the organization in every installation.
        SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditPrevadzka, BGridLookUpEditOrganizacia)

        ' ElraRel filters devices by the vendor instead of the organization.
        If AplikaciaData.SpolocneAppData.ElraRel Then
            SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditZariadenie, BGridLookUpEditVendor)
        Else
            SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditZariadenie, BGridLookUpEditOrganizacia)
        End If


    End Sub

    ''' <summary>
    ''' ForceInitialize makes the bar manager build its links before the button is inserted at index
    ''' 3. The main bar must therefore already hold at least three links. The new link is kept in
    ''' Me.Link and starts a new group.
    ''' </summary>
    Public Sub PridajSendMessageButton()

        BarManagerEdit.ForceInitialize()
        barButtonSendMessage.Visibility = BarItemVisibility.Always
        Me.Link = Me.BarHlavny.ItemLinks.Insert(3, barButtonSendMessage)

        Me.Link.UserPaintStyle = BarItemPaintStyle.Standard
        Me.BarHlavny.ItemLinks(3).BeginGroup = True

    End Sub

    Private Sub barButtonSendMessage_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barButtonSendMessage.ItemClick

        Dim aPripad As tPripad
        Dim newPripad As Boolean
        Dim aGuid As Guid

        aPripad = EditObjectProjekt
        newPripad = False

        aGuid = Guid.Empty
        ' A case whose Oid is still Guid.Empty has not been saved yet, so only a notice is shown.
        If aGuid.Equals(EditObjectProjekt.Oid) Then
            Info.Oznam(My.Resources.Správu_môžete_poslať_až_po_ulo)
        Else
            ' Messages open for the saved case with newPripad False and no task passed.
            uPanelGridProjektUloha.ZobrazSpravy(newPripad, Nothing, aPripad, AplikaciaWin, 0)
        End If

    End Sub

    Private Sub BCheckDokonceny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCheckDokonceny.CheckedChanged

        ' Checking the box forces the percentage to 100. Unchecking it leaves the percentage
        ' unchanged.
        If BCheckDokonceny.Checked Then
            BCalcEditPercenta.EditValue = 100
        End If

    End Sub

    Private Sub BSimpleButtonVyctSpisu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonVyctSpisu.Click

        Dim aObjektnyPrave As tVycisleniePravo = EditObjectProjekt.AktualneVycislenieSpisu

        ' Opens the valuation processing for this case in edit mode.
        EditVycisleniePravo.SpracovanieSpisu(1, EditObjectProjekt, EditMod.Edit, AplikaciaWin)

    End Sub

    Private Sub UPanelListViewMiestoVysielania_Shown() Handles UPanelListViewMiestoVysielania.Load

        ' When the panel loads, the list is bound to the case's SuvisiaceZariadenia collection,
        ' with the edited object as parent.
        UPanelListViewMiestoVysielania.InitAsParent(EditObject, tPripad.Fields.SuvisiaceZariadenia.PropertyName, Nothing, AplikaciaWin)

    End Sub

    ''' <summary>
    ''' Brarotor only: a mail goes out when the status changes to _2_Vyrobené from any other status.
    ''' With no original status, nothing is sent.
    ''' </summary>
    Private Sub ZmenaStavuMail()
        Dim aFileInfo As System.IO.FileInfo = Nothing

        If AplikaciaData.SpolocneAppData.Brarotor Then

            Dim aMailPri As String = "notifikacie@klient.example"
            Dim aSpoluprace As String = String.Empty
            Dim aSubject As String
            Dim aBody As String
            Dim aStavPripadu As tStavPripadu
            Dim aEditValue As Object = Nothing

            If povodnyStavPripadu Is Nothing Then
                Exit Sub
            Else

                ' Under Option Compare Text this match, and the one below, ignores case.
                If CType(povodnyStavPripadu, tStavPripadu).Stav = My.Resources._2_Vyrobené Then
                    Exit Sub

                Else
                    aEditValue = BLookUpStav.EditValue

                    If aEditValue IsNot Nothing Then

                        aStavPripadu = aEditValue

                        If aStavPripadu.Stav = My.Resources._2_Vyrobené Then

                            ' The body is the RTF template
                            ' MailyMerge_PripadBrarotorZmenaVyrobene.rtf merged with
                            ' EditCollection. The attachment is the file UrobSosSubor builds for
                            ' the case.
                            aBody = data.MailyMerge.Jeden(Me.EditUnitOfWork.AplikaciaData, Me.EditCollection, "MailyMerge_PripadBrarotorZmenaVyrobene.rtf", False, False)

                            aFileInfo = DataSpolFun.UrobSosSubor(EditObjectProjekt)

                            If BTextEditCislo.EditValue IsNot Nothing Then
                                aSpoluprace = BTextEditCislo.EditValue.ToString
                            End If


                            ' The subject ends with the case number, or with nothing when the
                            ' number field is empty.
                            aSubject = My.Resources.Notifikačná_správa_z_CRM_Zmena & aSpoluprace

                            ' Sent synchronously as HTML to the fixed address, with the single
                            ' file attached.
                            MailyEcoSun.Posli(aMailPri, String.Empty, String.Empty, aSubject, aBody, eMailyFormatTela.HTML, eMailySposobOdoslania.Synchro, {aFileInfo})
                        End If
                    End If

                End If

            End If

        End If

    End Sub

    Private Sub BCheckEditNeuhradzatFakturu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCheckEditNeuhradzatFakturu.CheckedChanged

        ' For SG only, checking the box records the current time and current user by member name.
        ' Unchecking it leaves both values as they were.
        If AplikaciaData.SpolocneAppData.SG Then
            If BCheckEditNeuhradzatFakturu.Checked Then
                EditObjectProjekt.SetMemberValue("ZadrzaniePlatbyDatum", Now)
                EditObjectProjekt.SetMemberValue("ZadrzaniePlatbyZadal", Me.EditUnitOfWork.AplikaciaData.AktualnyUzivatelFromUnit(Me.EditUnitOfWork))
            End If
        End If

    End Sub

    Private Sub BarButtonItemTicket_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPriraditTicket.ItemClick

        Dim aFrmTicket As New frmTicketPrirad(Me)

        ' A task is created only on an OK result. It is a Ticket task for this case, assigned to
        ' the person chosen in the dialog and due at the case's deadline.
        If aFrmTicket.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            Dim aUloha As New tUloha(Me.EditUnitOfWork)
            Dim aPripad As tPripad = CType(Me.EditObject, tPripad)

            aUloha.Pripad = aPripad
            aUloha.Zadanie = My.Resources.Priradenie_ticket_zodpovedného
            aUloha.PlanAktivita = DatoveFunkcieEcosun.GetTypAktivityByNazov("Ticket", Me.EditUnitOfWork, True)

            aUloha.Zodpovedny = aFrmTicket.BLookUpEditXpcZodpovedny.EditValue

            aUloha.Termin = aPripad.Termin

            ' The case and the new task are saved before the mail is sent, and the form closes
            ' only after both.
            Me.Save(SavedType.Insert)

            ' poslať mail
            TicketModule.PosliSpravuTicketZodpovedny(aUloha)

            Me.Close()
        End If

    End Sub

    Private Sub BEnumGridLookUpEditTypReklamacie_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BEnumGridLookUpEditTypReklamacie.EditValueChanged

        Dim aLabelOrg As String = String.Empty

        ' Only complaint cases react. Any other type exits before the layout or number changes.
        If EditObjectProjekt.Typ <> eTypPripadu.Reklamácia Then Exit Sub

        ' zakaznik, organizacia dodavatel

        If MaHodnotu(BEnumGridLookUpEditTypReklamacie.EditValue) AndAlso CType(BEnumGridLookUpEditTypReklamacie.EditValue, Integer) = eTypReklamacie.Dodávateľská Then

            ' dodavka

            aLabelOrg = My.Resources.Dodávateľ
            LayoutControlGroupNaklady.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlGroupChyby.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlGroupNakladyDodavatel.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ' Supplier complaints get a prefix of the month padded to two digits, the last two
            ' digits of the year and a dash; for example, month 7 pads to 07. The value returned
            ' for that prefix gets "M" appended.
            Dim month As String = Now.Month.ToString
            month = month.PadLeft(2, "0"c)
            Dim year As String = Now.Year.ToString
            year = year.Substring(2)
            ' TypReklamacie is written to the object by member name before the number is
            ' generated.
            EditObjectProjekt.SetMemberValue("TypReklamacie", BEnumGridLookUpEditTypReklamacie.EditValue)
            EditObjectProjekt.Cislo = Fw.Data.DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPripad), "Cislo", month & year & "-", AplikaciaData, 3, 1, Nothing, "") & "M"
            BTextEditCislo.EditValue = EditObjectProjekt.Cislo

        Else

            ' zakaznik (rovnako ako u organizácie)

            aLabelOrg = My.Resources.Zákazník
            ' Customer complaints show the cost and defect groups, hide the supplier-cost group
            ' and keep their existing number.
            LayoutControlGroupNaklady.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlGroupChyby.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlGroupNakladyDodavatel.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never


        End If

        ' The organization label becomes supplier or customer through DajTextNortevik.
        LayoutControlItemOrganizacia.Text = CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).DajTextNortevik(My.Resources.Organizácia, aLabelOrg)


    End Sub


    Private Sub BSimpleButtonPredpis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSimpleButtonPredpis.Click

        AplikujSablonu(EditObjectProjekt)

    End Sub

    ''' <summary>
    ''' aPredpis is checked after the picker. If it is still Nothing, the case is left unchanged.
    ''' </summary>
    Private Sub AplikujSablonu(ByVal EditObjectPripad As tPripad)
        Dim aPredpis As tPredpisPripad = Nothing
        Dim aUloha As tUloha
        Dim aNewSortProperty As SortProperty

        GridPredpisPripad.ZobrazVyberPredpisu(AplikaciaWin, aPredpis, True)

        If aPredpis IsNot Nothing Then

            If EditObjectPripad.Ulohy.Count > 0 Then
                ' Existing tasks are deleted only if the user agrees. Otherwise the template tasks
                ' are added next to them.
                If Info.Yn(My.Resources.Prípad_už_obsahuje_úlohy_zruši) Then
                    EditUnitOfWork.Delete(EditObjectPripad.Ulohy)
                End If
            End If

            ' The template is fetched again in EditUnitOfWork, so the objects assigned to the case
            ' belong to the same unit of work.
            aPredpis = CType(EditUnitOfWork.GetObjectByOid(aPredpis), tPredpisPripad)

            EditObjectPripad.PredpisPripad = aPredpis
            EditObjectPripad.Typ = aPredpis.Typ
            EditObjectPripad.SablonaKod = aPredpis.Kod


            ' Datum becomes the deadline when one is set, otherwise now. Task deadlines below
            ' count from it, so PocetDniPlus 5 gives Datum plus five days.
            If EditObjectPripad.Termin = Nothing Then
                EditObjectPripad.Datum = Now
            Else
                EditObjectPripad.Datum = EditObjectPripad.Termin
            End If

            ' Description, category and subcategory are copied only when empty, so values already
            ' entered are kept.
            If String.IsNullOrEmpty(EditObjectPripad.Popis) Then
                EditObjectPripad.Popis = aPredpis.Popis

            End If
            If EditObjectPripad.Kategoria Is Nothing Then
                EditObjectPripad.Kategoria = aPredpis.Kategoria
            End If

            If EditObjectPripad.PodKategoria Is Nothing Then
                EditObjectPripad.PodKategoria = aPredpis.PodKategoria
            End If


            ' Template tasks are created in ascending Poradie order.
            aNewSortProperty = New SortProperty("Poradie", DevExpress.Xpo.DB.SortingDirection.Ascending)
            aPredpis.Ulohy.Sorting = New DevExpress.Xpo.SortingCollection(aNewSortProperty)

            For Each aPredpisUloha As tPredpisUloha In aPredpis.Ulohy

                aUloha = New tUloha(Me.EditUnitOfWork)
                aUloha.PredpisUloha = aPredpisUloha
                aUloha.Aktivita = aPredpisUloha.Aktivita
                aUloha.PlanAktivita = aPredpisUloha.PlanAktivita
                aUloha.Kategoria1 = aPredpisUloha.Kategoria1
                aUloha.Zadanie = aPredpisUloha.Zadanie
                aUloha.PopisUlohy = aPredpisUloha.PopisUlohy
                aUloha.PopisAktivity = aPredpisUloha.PopisAktivity

                aUloha.Termin = EditObjectPripad.Datum.AddDays(aPredpisUloha.PocetDniPlus)
                aUloha.Zodpovedny = aPredpisUloha.Zodpovedny
                aUloha.JePripomienka = aPredpisUloha.JePripomienka
                aUloha.PripomienkaTrvanie = aPredpisUloha.PripomienkaTrvanie

                aUloha.DatumNotifikaciePredpisUloha = Now

                EditObjectPripad.Ulohy.Add(aUloha)
                ' Each new task is also added to ulohyMail, and posliMailNovaSablona is set for
                ' code outside this method.
                ulohyMail.Add(aUloha)

                posliMailNovaSablona = True

                ' With CC set, only the first template task in Poradie order is copied.
                If AplikaciaData.SpolocneAppData.CC Then Exit For

            Next


        End If
    End Sub

    ''' <summary>
    ''' The prefix is built from the category name, the subcategory name and the two-digit year. For
    ''' example, category HP, subcategory A and an empty Tag1 give "HP-A-yy-00-".
    ''' </summary>
    Private Sub NastavCisloDokladu()

        Dim aTyp As String = String.Empty
        Dim aPodTyp As String = String.Empty
        Dim aPodTyp2 As String = String.Empty
        Dim aRok2Char As String

        aRok2Char = Now.Year.ToString
        aRok2Char = aRok2Char.Substring(2)

        If MaHodnotu(BLookUpKategoria.EditValue) Then
            aTyp = CType(BLookUpKategoria.EditValue, tKategoriaPripadu).Nazov
        End If

        If MaHodnotu(BLookUpPodkategoria.EditValue) Then
            aPodTyp = CType(BLookUpPodkategoria.EditValue, tPodKategoriaPripadu).Nazov
        End If

        ' Under Option Compare Text this test also matches "hp" or "Hs". Only these two categories
        ' add the Tag1 part and a trailing dash.
        If aTyp = "HP" Or aTyp = "HS" Then
            If String.IsNullOrEmpty(EditObjectProjekt.Tag1) Then
                aPodTyp2 = "00"
            Else
                aPodTyp2 = EditObjectProjekt.Tag1
            End If


            EditObjectProjekt.Cislo = Fw.Data.DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPripad), "Cislo", aTyp & "-" & aPodTyp & "-" & aRok2Char & "-" & aPodTyp2 & "-", AplikaciaData, 4, 0, Nothing, "")

        Else
            ' A missing category or subcategory leaves an empty part. With neither set, the prefix
            ' is "--yy".
            EditObjectProjekt.Cislo = Fw.Data.DataSpolFun.GetMaxFieldValueByPrefix(GetType(tPripad), "Cislo", aTyp & "-" & aPodTyp & "-" & aRok2Char, AplikaciaData, 4, 0, Nothing, "")
        End If

        ' The generated number is shown in the number field so the form and the object agree.
        BTextEditCislo.EditValue = EditObjectProjekt.Cislo

    End Sub


End Class
