' Edits a business-trip order (tPrikazSC) and remembers the last-used choices between sessions.
' InitProperties loads saved defaults into Odloz from the file SuborOdlozVtz, binds every editor
' to its order field, and then attaches the child grids through InitPanels. When the form loads,
' and when "new" is clicked, NovyZaznam copies those defaults into a new order. When a new order
' is saved, BeforeSave writes the current choices back to the same file, so Odloz is the state the
' form carries from one session to the next. The text of the trip-type lookup decides which
' allowance check boxes are shown (NastavPolia) and which route form the route grid opens.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.ciselnikyBasic

Namespace EcoSun.Win.Esc
Partial Public Class EditSluzobnaCesta
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Binds each editor to its field by the field's full name. Reference lookups use the property
    ''' name with a trailing "!", which in XPO binding refers to the referenced object itself, so
    ''' their EditValue holds an object and not a key. The employee lookup's criteria is built as
    ''' "Organizacia.Oid=?" with the own organisation's Oid, so that setting must not be Nothing
    ''' when this runs. InitPanels comes last and passes EditObject to every child grid.
    ''' </summary>
    Private Sub InitProperties()

        'Odkladaci objekt(paber) nastavenie
        Odloz.Subor = SuborOdlozVtz
        'nacitanie default
        If Global.ObneDor.My.Computer.FileSystem.FileExists(Odloz.Subor) Then
            ' The file is read only when it exists. It is first written by BeforeSave when a new
            ' order is saved, so until then Odloz keeps whatever values it holds before loading.
            Odloz.Nacitaj()
        End If

        '-----------------------------------------------tPrikazSC ----------------------------------

        'TextEditPrikazCislo na tPrikazSC.PrikazCislo
        BindXpoTextEdit(BTextEditPrikazCislo, tPrikazSC.Fields.PrikazCislo.FullName)

        'TextEditCielSC na tPrikazSC.CielCesty
        BindXpoTextEdit(BTextEditCielSC, tPrikazSC.Fields.CielCesty.FullName)

        'EditData1 na tPrikazSC.PrikazZaciatok
        BindXpoTextEdit(bDateEditZaciatokSC, tPrikazSC.Fields.PrikazZaciatok.FullName)

        'EditData2 na tPrikazSC.PrikazKoniec
        BindXpoTextEdit(bDateEditKoniecSC, tPrikazSC.Fields.PrikazKoniec.FullName)

        'EditData3 na tPrikazSC.PrikazVydanie
        BindXpoTextEdit(bDateEditDatumVydania, tPrikazSC.Fields.PrikazVydanie.FullName)

        'TextEditNadriadeny na tPrikazSC.PrikazVyslal
        BindXpoTextEdit(BTextEditNadriadeny, tPrikazSC.Fields.PrikazVyslal.FullName)

        'TextEditNahradaVlastneVozidlo na tPrikazSC.NahradaVlastneVozidlo
        BindXpoTextEdit(BTextEditNahradaVlastneVozidlo, tPrikazSC.Fields.NahradaVlastneVozidlo.FullName)

        'TextEditPhmVlastneVozidlo na tPrikazSC.PhmVlastneVozidlo
        BindXpoTextEdit(BTextEditPhmVlastneVozidlo, tPrikazSC.Fields.PhmVlastneVozidlo.FullName)

        'TextEditStravneSkVypocitane na tPrikazSC.StravneSkVypocitane
        BindXpoTextEdit(BTextEditStravneSkVypocitane, tPrikazSC.Fields.StravneSkVypocitane.FullName)

        'TextEditStravneTuzemske na tPrikazSC.StravneTuzemske
        BindXpoTextEdit(BTextEditStravneTuzemske, tPrikazSC.Fields.StravneTuzemske.FullName)

        'TextEditZnizenieDovod na tPrikazSC.StravneSkZnizeneDovod
        BindXpoTextEdit(BTextEditZnizenieDovod, tPrikazSC.Fields.StravneSkZnizeneDovod.FullName)

        'TextEditZnizenieCiastka na tPrikazSC.StravneSkZnizene
        BindXpoTextEdit(BTextEditZnizenieCiastka, tPrikazSC.Fields.StravneSkZnizene.FullName)

        'TextEditVyplatenaZaloha na tPrikazSC.ZalohaTuzemska
        ' hlavicka -textbox
        BindXpoTextEdit(BTextEditVyplatenaZaloha, tPrikazSC.Fields.ZalohaTuzemska.FullName)

        'TextEditVedlajsieSpolu na tPrikazSC.VydavokVedlaTuzemsky
        BindXpoTextEdit(BTextEditVedlajsieSpolu, tPrikazSC.Fields.VydavokVedlaTuzemsky.FullName)

        'RichTextBox1 na tPrikazSC.SpravaZoSC
        BindXpoRichEdit(UPanelRichEdit1, tPrikazSC.Fields.SpravaZoSC.FullName)

        'CheckEditStravne na tPrikazSC.PrikazStravne
        BindXpoCheckEdit(BCheckEditStravne, tPrikazSC.Fields.PrikazStravne.FullName)

        'CheckEditStravaCela na tPrikazSC.PrikazStravovanieCele
        BindXpoCheckEdit(BCheckEditStravaCela, tPrikazSC.Fields.PrikazStravovanieCele.FullName)

        'CheckEditStravaCiastocne na tPrikazSC.PrikazStravovanieCiastocne
        BindXpoCheckEdit(BCheckEditStravaCiastocne, tPrikazSC.Fields.PrikazStravovanieCiastocne.FullName)

        'CheckEditUbytovanie na tPrikazSC.PrikazUbytovanie
        BindXpoCheckEdit(BCheckEditUbytovanie, tPrikazSC.Fields.PrikazUbytovanie.FullName)

        'CheckEditCestovne na tPrikazSC.PrikazCestovne
        BindXpoCheckEdit(BCheckEditCestovne, tPrikazSC.Fields.PrikazCestovne.FullName)

        'CheckEditPoistenie  na tPrikazSC.PrikazPoistenie
        BindXpoCheckEdit(BCheckEditPoistenie, tPrikazSC.Fields.PrikazPoistenie.FullName)

        'CheckEditVreckové  na tPrikazSC.PrikazVreckove
        BindXpoCheckEdit(BCheckEditVreckové, tPrikazSC.Fields.PrikazVreckove.FullName)

        'CheckEditVedlajsie  na tPrikazSC.PrikazVedlajsie
        BindXpoCheckEdit(BCheckEditVedlajsie, tPrikazSC.Fields.PrikazVedlajsie.FullName)

        'LookUpEditXpoTypCesty z Data tTypSC na Link.ID =), Link.FieldText = Naziv.Nazov
        BindXpoLookup(BLookUpEditXnoTypSC, tTypSC.Fields.TypSCKod.FullName, New XPCollectionSun(EditUnitOfWork, GetType(tTypSC)), tPrikazSC.Fields.PrikazTyp.PropertyName & "!", tTypSC.Fields.TypSCKod.PropertyName, tTypSC.Fields.TypSCPopis.PropertyName)

        'LookUpEditXnoZamestnanec sa filtruje podla vlastnej organizacie
        BindXpoLookup(BLookUpEditXnoZamestnanec, tOsoba.Fields.PriezviskoMenoTitul.FullName, New XPCollectionSun(EditUnitOfWork, GetType(tOsoba), CriteriaOperator.Parse(tOsoba.Fields.Organizacia.FullName + "." + tOrganizacia.Fields.Oid.FullName + "=?", AplikaciaWin.AplikaciaData.Nastavenia.Global.VlastnaOrganizacia.Oid)), tPrikazSC.Fields.PrikazZamestnanec.PropertyName & "!", tOsoba.Fields.Priezvisko.PropertyName, tOsoba.Fields.Meno.PropertyName, tOsoba.Fields.Titul.FullName + "." + tTitulPred.Fields.Titul.PropertyName)

        'LookUpEditXpcSposobDoprava z data na ID=), FieldText-Naziv
        BindXpoLookup(BLookUpEditXnoSposobDopravy, tSposobCestovania.Fields.SposobCestovaniaNazov.FullName, New XPCollectionSun(EditUnitOfWork, GetType(tSposobCestovania)), tPrikazSC.Fields.PrikazDoprava.PropertyName & "!", tSposobCestovania.Fields.SposobCestovaniaKod.PropertyName, tSposobCestovania.Fields.SposobCestovaniaNazov.PropertyName)

        'LookUpEditXpcUkoncenieSC
        BindXpoLookup(BLookUpEditXnoUkoncenieSC, tMesto.Fields.MestoNazov.FullName, New XPCollectionSun(EditUnitOfWork, GetType(tMesto)), tPrikazSC.Fields.PrikazKoniecMiesto.PropertyName & "!", tMesto.Fields.MestoNazov.PropertyName)

        'LookUpEditXpcUcelSC
        BindXpoLookup(BLookUpEditXnoUcelSC, tUcelSC.Fields.UcelSCNazov.FullName, New XPCollectionSun(EditUnitOfWork, GetType(tUcelSC)), tPrikazSC.Fields.PrikazUcel.PropertyName & "!", tUcelSC.Fields.UcelSCNazov.PropertyName)

        'LookUpEditXpoVozidlo
        BindXpoLookup(BLookUpEditXnoVozidlo, tMotoroveVozidlo.Fields.VozidloSpz.FullName, New XPCollectionSun(EditUnitOfWork, GetType(tMotoroveVozidlo)), tPrikazSC.Fields.PrikazVozidlo.PropertyName & "!", tMotoroveVozidlo.Fields.VozidloSpz.PropertyName, tMotoroveVozidlo.Fields.VozidloNazov.PropertyName, tMotoroveVozidlo.Fields.VozidloTyp.PropertyName)

        'LookUpEditXpcUzemSC
        BindXpoLookup(BLookUpEditXnoNastupSC, tMesto.Fields.MestoNazov.FullName, New XPCollectionSun(EditUnitOfWork, GetType(tMesto)), tPrikazSC.Fields.PrikazZaciatokMiesto.PropertyName & "!", tMesto.Fields.MestoNazov.PropertyName)


        ' These three button editors are bound as plain text to NastupSC, KoniecSC and CielSC.
        ' This is separate from the city lookups above, so the typed place text and the city
        ' reference are stored in different fields.
        BindXpoTextEdit(BButtonEditNastupSC, tPrikazSC.Fields.NastupSC.FullName)
        BindXpoTextEdit(BButtonEditUkoncenieSC, tPrikazSC.Fields.KoniecSC.FullName)
        BindXpoTextEdit(BButtonEditCielSC, tPrikazSC.Fields.CielSC.FullName)

        'InitPanels
        Call InitPanels()

    End Sub

    ''zistenie ci je replacement ,cize inkovat vedlajsie naklady
    Private Sub NastavPolia()

        ' Compares the lookup's displayed text with the domestic codes "TSC" and "TUZ". For a
        ' domestic trip the insurance, pocket-money, meal-allowance and partial-meals boxes are
        ' unchecked as well as disabled and hidden, so a tick set under a foreign type does not
        ' stay on the order. The full-board, accommodation, travel-cost and side-expense boxes are
        ' left alone in both branches.
        If BLookUpEditXnoTypSC.Text = "TSC" OrElse BLookUpEditXnoTypSC.Text = "TUZ" Then
            'tuzemska služobná cesta
            BCheckEditPoistenie.Enabled = False
            BCheckEditPoistenie.Checked = False
            BCheckEditVreckové.Enabled = False
            BCheckEditVreckové.Checked = False
            BCheckEditStravne.Enabled = False
            BCheckEditStravne.Checked = False
            BCheckEditStravaCiastocne.Enabled = False
            BCheckEditStravaCiastocne.Checked = False

            BCheckEditPoistenie.Visible = False
            BCheckEditVreckové.Visible = False
            BCheckEditStravne.Visible = False
            BCheckEditStravaCiastocne.Visible = False
        Else
            ' Going back to a foreign type shows the four boxes again but does not restore their
            ' ticks, because the domestic branch already cleared them.
            BCheckEditPoistenie.Enabled = True
            BCheckEditVreckové.Enabled = True
            BCheckEditStravne.Enabled = True
            BCheckEditStravaCiastocne.Enabled = True


            BCheckEditPoistenie.Visible = True
            BCheckEditVreckové.Visible = True
            BCheckEditStravne.Visible = True
            BCheckEditStravaCiastocne.Visible = True
        End If
        Refresh()
    End Sub

    ''' <summary>
    ''' Each grid is tied to one collection of the edited order. The route and settlement grids get
    ''' Nothing as their edit form. VyberFormularTrasy sets the route grid's form later, according
    ''' to the trip type.
    ''' </summary>
    Public Overrides Sub InitPanels()

        'Panel UPanelGridSpolucestuje, napojenej na tPrikazSC.Spolucestujuci
        Me.UPanelGridSpolucestuje.InitAsChildEdit(Me.EditObject, tPrikazSC.Fields.Spolucestujuci.PropertyName, GetType(EditSpolucestuje), AplikaciaWin, True, Nothing, True)

        UPanelGridSpolucestuje.VytvorSC.Enabled = False

        'Panel UPanelGridZalohaSC, napojenej na tPrikazSC.ZalohaSC
        Me.UPanelGridZalohaSC.InitAsChildEdit(Me.EditObject, tPrikazSC.Fields.ZalohaSC.PropertyName, GetType(EditZaloha), AplikaciaWin, True, Nothing, True)

        'Panel UPanelGridTrasa1, napojenej na tPrikazSC.SluzobnaCesta
        Me.UPanelGridTrasa1.InitAsChildEdit(Me.EditObject, tPrikazSC.Fields.SluzobnaCesta.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)


        'Panel UPanelGridVydavkyCesta, napojenej na tPrikazSC.VydavokCesta
        Me.UPanelGridVydavky.InitAsChildEdit(Me.EditObject, tPrikazSC.Fields.VydavokCesta.PropertyName, GetType(EditVydavokCesta), AplikaciaWin, True, Nothing, True)


        ' Pridané UPanelGridVypocetCesty
        Me.UPanelGridVypocetCesty.InitAsChildEdit(Me.EditObject, tPrikazSC.Fields.CestaVyuctovanie.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

    End Sub


    ''' <summary>
    ''' Saves the lookup choices of a new order as defaults for the next new order, then hands over
    ''' to the base check.
    ''' </summary>
    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved

        ' Only a new order updates the defaults file. Saving an edited existing order leaves the
        ' remembered values as they were.
        If EditMod = EditMod.Novy Then
            ' Each lookup stores the Oid of the chosen object, or Guid.Empty when nothing is
            ' chosen. NovyZaznam checks for Guid.Empty and skips that lookup, so an empty choice
            ' clears the remembered value instead of keeping the older one.
            If CType(EditObject, tPrikazSC).PrikazTyp IsNot Nothing Then
                Odloz.IdTypSC = CType(EditObject, tPrikazSC).PrikazTyp.Oid
            Else
                Odloz.IdTypSC = Guid.Empty
            End If

            If CType(EditObject, tPrikazSC).PrikazZamestnanec IsNot Nothing Then
                Odloz.IdZamestnanec = CType(EditObject, tPrikazSC).PrikazZamestnanec.Oid
            Else
                Odloz.IdZamestnanec = Guid.Empty
            End If

            If CType(EditObject, tPrikazSC).PrikazDoprava IsNot Nothing Then
                Odloz.IdSposobCestovania = CType(EditObject, tPrikazSC).PrikazDoprava.Oid
            Else
                Odloz.IdSposobCestovania = Guid.Empty
            End If

            If CType(EditObject, tPrikazSC).PrikazZaciatokMiesto IsNot Nothing Then
                Odloz.IdNastupSC = CType(EditObject, tPrikazSC).PrikazZaciatokMiesto.Oid
            Else
                Odloz.IdNastupSC = Guid.Empty
            End If

            If CType(EditObject, tPrikazSC).PrikazKoniecMiesto IsNot Nothing Then
                Odloz.IdUkoncenieSC = CType(EditObject, tPrikazSC).PrikazKoniecMiesto.Oid
            Else
                Odloz.IdUkoncenieSC = Guid.Empty
            End If

            If CType(EditObject, tPrikazSC).PrikazUcel IsNot Nothing Then
                Odloz.IdUcelSC = CType(EditObject, tPrikazSC).PrikazUcel.Oid
            Else
                Odloz.IdUcelSC = Guid.Empty
            End If

            ' The supervisor is a text field and is copied as it is. NovyZaznam writes it back
            ' without any check, so an empty value is also carried over.
            Odloz.IdNadriadeny = CType(EditObject, tPrikazSC).PrikazVyslal

            ' Subor is set again before Uloz, so the file written is the same one InitProperties
            ' read.
            Odloz.Subor = SuborOdlozVtz
            Odloz.Uloz()

        End If

        ' The file is written before the base method runs, so the defaults are stored whatever the
        ' base method then returns.
        Return MyBase.BeforeSave(TypSave)
    End Function

    'nastavenie EditForm tuzemsku alebo zahranicne trasy podla TypSC
    Public Sub VyberFormularTrasy() Handles LayoutControlGroupPriebeh.Showing, BLookUpEditXnoTypSC.EditValueChanged
        ' Runs when the progress tab is shown and each time the trip type changes. Any text other
        ' than "TSC" or "TUZ", an empty one included, selects the foreign route form
        ' EditTrasaZah2.
        If BLookUpEditXnoTypSC.Text = "TSC" OrElse BLookUpEditXnoTypSC.Text = "TUZ" Then
            UPanelGridTrasa1.EditForm = GetType(EditTrasa2)
        Else
            UPanelGridTrasa1.EditForm = GetType(EditTrasaZah2)
        End If
    End Sub

    ''' <summary>
    ''' Fills a new order from Odloz. For example, if the last new order was saved with a transport
    ''' chosen but no purpose, IdSposobCestovania holds that transport's Oid and IdUcelSC is
    ''' Guid.Empty. The transport lookup is then preset and the purpose lookup stays empty. Nothing
    ''' happens outside new mode.
    ''' </summary>
    Private Sub NovyZaznam()
        If EditMod = EditMod.Novy Then
            ' Date drops the time part, so the start date is today at midnight.
            BDateEditZaciatokSC.EditValue = Date.Now.Date
            If Not (Odloz.IdTypSC.Equals(Guid.Empty)) Then
                ' FindObject searches the session of the edited order, so the restored object
                ' belongs to the same session the order is saved in. If no object with that Oid
                ' exists any more, FindObject returns Nothing and the lookup is left empty.
                BLookUpEditXnoTypSC.EditValue = EditObject.Session.FindObject(Of tTypSC)(CriteriaOperator.Parse("Oid=?", Odloz.IdTypSC))
            End If
            If Not (Odloz.IdZamestnanec.Equals(Guid.Empty)) Then
                BLookUpEditXnoZamestnanec.EditValue = EditObject.Session.FindObject(Of tOsoba)(CriteriaOperator.Parse("Oid=?", Odloz.IdZamestnanec))
            End If
            If Not (Odloz.IdSposobCestovania.Equals(Guid.Empty)) Then
                BLookUpEditXnoSposobDopravy.EditValue = EditObject.Session.FindObject(Of tSposobCestovania)(CriteriaOperator.Parse("Oid=?", Odloz.IdSposobCestovania))
            End If
            If Not (Odloz.IdNastupSC.Equals(Guid.Empty)) Then
                BLookUpEditXnoNastupSC.EditValue = EditObject.Session.FindObject(Of tMesto)(CriteriaOperator.Parse("Oid=?", Odloz.IdNastupSC))
            End If
            If Not (Odloz.IdUkoncenieSC.Equals(Guid.Empty)) Then
                BLookUpEditXnoUkoncenieSC.EditValue = EditObject.Session.FindObject(Of tMesto)(CriteriaOperator.Parse("Oid=?", Odloz.IdUkoncenieSC))
            End If
            If Not (Odloz.IdUcelSC.Equals(Guid.Empty)) Then
                BLookUpEditXnoUcelSC.EditValue = EditObject.Session.FindObject(Of tUcelSC)(CriteriaOperator.Parse("Oid=?", Odloz.IdUcelSC))
            End If
            BTextEditNadriadeny.EditValue = Odloz.IdNadriadeny
        End If

    End Sub

    ''' <summary>
    ''' Opens on the order tab and presets the start place from the own organisation's postal
    ''' address. Then it applies the remembered defaults and puts the cursor in the destination
    ''' field.
    ''' </summary>
    Private Sub EditSluzobnaCesta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TabbedControlGroupCesta.SelectedTabPage = LayoutControlGroupPrikaz
        If AplikaciaWin.AplikaciaData.Nastavenia.Global.VlastnaOrganizacia IsNot Nothing Then
            Dim XpcVlasntaOrg As New XPCollectionSun(Of tOrganizacia)(EditObject.Session, CriteriaOperator.Parse(tOrganizacia.Fields.Oid.PropertyName + "=?", AplikaciaWin.AplikaciaData.Nastavenia.Global.VlastnaOrganizacia.Oid))
            If AplikaciaWin.AplikaciaData.Nastavenia.Global.VlastnaOrganizacia.PostovaAdresa IsNot Nothing Then
                ' The city is found by comparing its name with the text of the address's Mesto. If
                ' several cities share that name, the first one in the collection is used. If none
                ' matches, the start place is left unchanged.
                Dim XpcVlastnaOrgMesto As New XPCollectionSun(EditObject.Session, GetType(tMesto), CriteriaOperator.Parse(tMesto.Fields.MestoNazov.PropertyName + "=?", AplikaciaWin.AplikaciaData.Nastavenia.Global.VlastnaOrganizacia.PostovaAdresa.Mesto))
                If XpcVlastnaOrgMesto IsNot Nothing Then
                    If XpcVlastnaOrgMesto.Count > 0 Then
                        ' This sets the order property directly and runs whatever the EditMod is.
                        ' In new mode, NovyZaznam runs next and overrides it when a start place
                        ' was remembered.
                        CType(EditObject, tPrikazSC).PrikazZaciatokMiesto = XpcVlastnaOrgMesto(0)
                    End If
                End If
            End If
        End If

        ' Called after the address step, so a remembered start place takes precedence over the
        ' organisation's city.
        NovyZaznam()
        BTextEditCielSC.Focus()
    End Sub

    'priprav novy zaznam
    Public Overrides Sub BarKlikNovy()
        ' The base method prepares the new record first, and the remembered defaults are then
        ' applied to that record.
        MyBase.BarKlikNovy()
        NovyZaznam()
        BTextEditCielSC.Focus()
    End Sub

    ''' <summary>
    ''' Sets the check boxes for the loaded trip type when the form is first shown.
    ''' </summary>
    Private Sub EditZahranicnaCesta_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NastavPolia()
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only where it is wired up elsewhere. It tests the foreign
    ''' codes "ZSC" and "ZAH", and any other text selects EditTrasa. VyberFormularTrasy instead
    ''' selects EditTrasa2 for "TSC" or "TUZ" and the foreign form for everything else.
    ''' </summary>
    Private Sub BLookUpEditXpcTypSC_Leave(sender As Object, e As EventArgs)
        NastavPolia()


        'Nastavenie formularov s trasami
        Dim prik As tPrikazSC = EditObjectPrikaz

        If BLookUpEditXnoTypSC.Text = "ZSC" OrElse BLookUpEditXnoTypSC.Text = "ZAH" Then
            UPanelGridTrasa1.EditForm = GetType(EditTrasaZah2)
        Else
            UPanelGridTrasa1.EditForm = GetType(EditTrasa)
        End If
    End Sub

    '========================== na prepocet suma hlavicky za polozky podla zadaneho filtra
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click

        ' The header totals are recalculated only on this button; changing line items does not
        ' trigger it here.
        VypocetNahradZoSluzobnejCesty()

    End Sub


    Private Sub VypocetNahradZoSluzobnejCesty()
        ' The calculation itself is done by the edited object's Prepocet, and the form adds
        ' nothing to it.
        EditObject.Prepocet()
    End Sub


End Class
End Namespace
