' Loads and edits the company-wide settings held in NastaveniaGlobal. On Load it fills in a
' missing current year and month, sets the validity date, and binds the lookups, date editors,
' memos, images and the checkbox to those settings. The own-organization lookup drives three
' dependent controls: legal form, registered address and tax office are bound to the chosen
' tOrganizacia itself. The change handler rebinds the legal form and address lookups when the
' organization changes. BolLoad is set only after all binding, so selection events raised while
' Load is still binding are ignored by that handler.
Imports ObneDor.EcoSun.Data

Partial Public Class parGlobalneVlastnaOrg
    Inherits _parEcoSun

    Private Sub parGlobalne_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only an access value of exactly 0 for this right disables the whole group; the controls
        ' are still bound below, just read-only for the user.
        If ParentFormEcoSun?.AplikaciaDataEcoSun?.AktualnyUzivatel?.Pristup("FENREVEL_ZmenaVlastnejOrganizacie") = 0 Then
            LayoutControlGroup1.Enabled = False
        End If

        ' All code below dereferences ParentFormEcoSun and its data without null checks, so it
        ' runs only outside the designer.
        If Not Fw.Base.Systemove.IsDesignMode Then
            ' For a calendar year, or the SUN application type, Obdobie is taken directly as the
            ' month. Otherwise Obdobie is a period of a year that need not match the calendar, and
            ' the date that period starts on gives the year and month. For example, if
            ' ZaciatokObdobia returns the 1st of July, AktualnyMesiac becomes 7.
            If ParentFormEcoSun.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny OrElse ParentFormEcoSun.AplikaciaDataEcoSun.ROT.Aplikacia = Fw.Base.eAplikaciaTyp.SUN Then
                ' Only zero values are filled in, so a year or month already stored in the
                ' settings is kept.
                If ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.AktualnyRok = 0 Then
                    ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.AktualnyRok = CInt(ParentFormEcoSun.AplikaciaDataEcoSun.ROT.AppRok.Rok)
                End If

                If ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.AktualnyMesiac = 0 Then
                    ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.AktualnyMesiac = ParentFormEcoSun.AplikaciaDataEcoSun.ROT.Obdobie
                End If
            Else
                ' If either value is zero, both are overwritten together, so year and month always
                ' come from the same period start.
                If ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.AktualnyRok = 0 OrElse ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.AktualnyMesiac = 0 Then
                    Dim pom2 As Date = ParentFormEcoSun.AplikaciaDataEcoSun.ROT _
                        .AppRok.ZaciatokObdobia(ParentFormEcoSun.AplikaciaDataEcoSun.ROT.Obdobie)

                    ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.AktualnyRok = pom2.Year
                    ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.AktualnyMesiac = pom2.Month
                End If
            End If

            ' Platnost becomes day 1 of the chosen month; year Y with month 3 gives the 1st of
            ' March of Y. New Date throws ArgumentOutOfRangeException if the month is outside 1 to
            ' 12.
            tNastaveniaEcoSunGlobal.Platnost = New Date(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.AktualnyRok, ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.AktualnyMesiac, 1)
            Dim q1 = Fw.Data.DataSpolFun.GetQuery(Of tOrganizacia)(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow)


            ' Both branches bind the same query to the same lookup; the only difference is whether
            ' the IdOrganizacie column is shown.
            If ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Global.NepouzivatIDOrganizacie Then
                Fw.Win.SpolFun.BindSearchLookUpEditLinq(GridLookUpEditXnoVlastnaOrganizacia, tOrganizacia.Fields.Nazov.PropertyName,
                                                        New Fw.Data.QueryHelper(q1, Nothing, "New(Oid)", "", ""),
                                                        "VlastnaOrganizacia!", {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.ICO.PropertyName}, NastaveniaGlobal, 0, 750)
            Else
                Fw.Win.SpolFun.BindSearchLookUpEditLinq(GridLookUpEditXnoVlastnaOrganizacia, tOrganizacia.Fields.Nazov.PropertyName,
                                                        New Fw.Data.QueryHelper(q1, Nothing, "New(Oid)", "", ""),
                                                        "VlastnaOrganizacia!", {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.IdOrganizacie.PropertyName, tOrganizacia.Fields.ICO.PropertyName}, NastaveniaGlobal, 0, 750)
            End If

            SetParams(ComboBoxTypOrganizacie, NastaveniaGlobal.Parametre, "TypOrganizacie", GetType(EnumTypOrganizacie))

            ' Each statutory person is a tOsoba lookup stored on NastaveniaGlobal, with its
            ' validity range in the Od and Do date editors that follow.
            Fw.Win.SpolFun.BindXpoGridLookup(BLookUpEditXnoStatutar1, tOsoba.Fields.CeleMeno.PropertyName, New Fw.Data.XPServerCollectionSourceSun(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, GetType(tOsoba), True), "VOStatutar1!", {tOsoba.Fields.Priezvisko.PropertyName, tOsoba.Fields.CeleMeno.PropertyName, tOsoba.Fields.Organizacia.Nazov.PropertyName}, NastaveniaGlobal, 0, "")
            BDateEditStatutar1Od.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VOStatutar1Od.PropertyName))
            BDateEditStatutar1Do.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VOStatutar1Do.PropertyName))

            Fw.Win.SpolFun.BindXpoGridLookup(BLookUpEditXnoStatutar2, tOsoba.Fields.CeleMeno.PropertyName, New Fw.Data.XPServerCollectionSourceSun(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, GetType(tOsoba), True), "VOStatutar2!", {tOsoba.Fields.Priezvisko.PropertyName, tOsoba.Fields.CeleMeno.PropertyName, tOsoba.Fields.Organizacia.Nazov.PropertyName}, NastaveniaGlobal, 0, "")
            BDateEditStatutar2Od.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VOStatutar2Od.PropertyName))
            BDateEditStatutar2Do.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VOStatutar2Do.PropertyName))

            BMemoEditObchReg.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ObchodnyRegister"))

            BMemoEditObchRegAnglicke.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ObchodnyRegisterENG"))
            BMemoEditObchRegNemecke.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ObchodnyRegisterDE"))

            Fw.Win.SpolFun.BindXpoGridLookup(BGridLookUpOpravnenaOsoba, tOsoba.Fields.CeleMeno.PropertyName, New Fw.Data.XPServerCollectionSourceSun(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, GetType(tOsoba), True), "VOOpravnenaOsoba!", {tOsoba.Fields.Priezvisko.PropertyName, tOsoba.Fields.CeleMeno.PropertyName, tOsoba.Fields.Organizacia.Nazov.PropertyName}, NastaveniaGlobal, 0, "")
            Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditXpcSkNace, "Acronym", Fw.Data.DataSpolFun.GetView(Of tSkNace)(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, Nothing, Nothing), $"SkNaceFirmy!", New String() {"Acronym", "OfficialTitle"}, NastaveniaGlobal, 0, -1, "EditValueObject")

            ' Legal form, registered address and tax office are bound to the selected organization
            ' object rather than to NastaveniaGlobal, so they can be bound only when an
            ' organization is already selected.
            If GridLookUpEditXnoVlastnaOrganizacia.EditValueObject IsNot Nothing Then
                Fw.Win.SpolFun.BindXpoGridLookup(BGridLookUpEditPravnaForma, tPravnaForma.Fields.PravnaForma.PropertyName, New Fw.Data.XPServerCollectionSourceSun(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, GetType(Data.tPravnaForma), True), "PravnaForma!", {Data.tPravnaForma.Fields.PravnaFormaKod.PropertyName, Data.tPravnaForma.Fields.PravnaForma.PropertyName}, GridLookUpEditXnoVlastnaOrganizacia.EditValueObject, 0, "")
                Fw.Win.SpolFun.BindXpoGridLookup(BGridLookUpEditXnoSidloFirmy, "CelaAdresa", DirectCast(GridLookUpEditXnoVlastnaOrganizacia.EditValueObject, tOrganizacia).Adresy, "FakturacnaAdresa!", {"Ulica", "PSC", "Mesto", "Stat.Stat"}, GridLookUpEditXnoVlastnaOrganizacia.EditValueObject, 0, "")
                Fw.Win.SpolFun.BindXpoLookup(BLookUpEditXnoDanovyUrad, Data.tOrganizacia.Fields.Nazov.PropertyName, New Fw.Data.XPCollectionSun(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, GetType(tDanovyUrad), True), "DanovyUrad!", {Data.tOrganizacia.Fields.Nazov.PropertyName}, GridLookUpEditXnoVlastnaOrganizacia.EditValueObject, 0)
                ' The address lookup gets the organization as its parent and Adresy as its detail
                ' collection, matching the Adresy source bound just above.
                BGridLookUpEditXnoSidloFirmy.ParentObject = CType(GridLookUpEditXnoVlastnaOrganizacia.EditValueObject, XpoEcoSun)
                BGridLookUpEditXnoSidloFirmy.DetailMember = "Adresy"
            Else
                BGridLookUpEditXnoSidloFirmy.Enabled = False
                BGridLookUpEditPravnaForma.Enabled = False
                BLookUpEditXnoDanovyUrad.Enabled = False
            End If

            PictureEditLogo.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "LogoFirmy"))
            BPictureEditPeciatka.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "PeciatkaFirmy"))
            ' The True argument turns on formatting for this binding.
            BCheckEditNeplatca.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "NeplatcaDPH", True))

            ' Setting BolLoad only now lets the organization change handler react to later user
            ' selections but not to values set during binding.
            BolLoad = True
            OznacGlobalnePrvky(BLayoutControl1)
        End If
    End Sub


    ''' <summary>
    ''' Also runs on a double-click of the logo. The Microsoft.Win32 dialog returns a nullable
    ''' Boolean, so a cancelled or closed dialog is not equal to True and leaves the logo unchanged.
    ''' </summary>
    Private Sub AddImage_Click(sender As Object, e As EventArgs) Handles AddImage.Click, PictureEditLogo.DoubleClick
        Dim myStream As IO.Stream = Nothing
        Dim openFileDialog1 As New Microsoft.Win32.OpenFileDialog()

        openFileDialog1.Filter = ml_string(3135, "Všetky súbory (*.*)|*.*|JPEG Files (*.jpeg)|*.jpeg|PNG Súbory (*.png)|*.png|JPG Súbory (*.jpg)|*.jpg|GIF Súbory (*.gif)|*.gif")
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True

        Dim vFileName As String
        Dim vPicFile As Byte()

        If openFileDialog1.ShowDialog() = True Then
            ' The opened stream only confirms that the file can be opened; the bytes are read
            ' again from the file name.
            myStream = openFileDialog1.OpenFile

            If (myStream IsNot Nothing) Then
                vFileName = openFileDialog1.FileName

                vPicFile = Fw.Base.Subory.FileToByte(vFileName)

                NastaveniaGlobal.LogoFirmy = vPicFile
            End If

            myStream.Close()
        End If
    End Sub

    ''' <summary>
    ''' NacitajObrazok returns Nothing when the dialog is cancelled, and that Nothing is assigned
    ''' here, so cancelling clears any existing stamp.
    ''' </summary>
    Private Sub AddStamp_Click(sender As Object, e As EventArgs) Handles AddStamp.Click
        NastaveniaGlobal.PeciatkaFirmy = NacitajObrazok()
    End Sub

    ''' <summary>
    ''' Uses the same dialog setup as AddImage_Click but returns the file bytes instead of storing
    ''' them. It returns Nothing when no file is chosen.
    ''' </summary>
    Private Function NacitajObrazok() As Byte()
        Dim myStream As IO.Stream = Nothing
        Dim openFileDialog1 As New Microsoft.Win32.OpenFileDialog()

        Dim vImage As Byte() = Nothing

        openFileDialog1.Filter = ml_string(3135, "Všetky súbory (*.*)|*.*|JPEG Files (*.jpeg)|*.jpeg|PNG Súbory (*.png)|*.png|JPG Súbory (*.jpg)|*.jpg|GIF Súbory (*.gif)|*.gif")
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True

        Dim vFileName As String

        If openFileDialog1.ShowDialog() = True Then
            myStream = openFileDialog1.OpenFile

            If (myStream IsNot Nothing) Then
                vFileName = openFileDialog1.FileName

                vImage = Fw.Base.Subory.FileToByte(vFileName)
            End If

            myStream.Close()
        End If

        Return vImage
    End Function

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs)
        ' Opens the VAT rate grid as a modal dialog, created for the parent form's Win application
        ' object.
        Dim frm As New GridDphSadzba(ParentFormEcoSun.AplikaciaWinEcoSun)

        frm.ShowDialog()
    End Sub


    ''' <summary>
    ''' Does nothing until Load has finished. After that, each new selection rebinds the dependent
    ''' lookups to the new organization and pushes it to the parent parameter form.
    ''' </summary>
    Private Sub GridLookUpEditXnoVlastnaOrganizacia_EditValueChanged(sender As Fw.Win.bSearchLookUpEditBase, value As Fw.Data.XPObjectObneDor) Handles GridLookUpEditXnoVlastnaOrganizacia.EditValueObjectChanged
        If BolLoad Then
            If Fw.Data.DataSpolFun.MaHodnotu(GridLookUpEditXnoVlastnaOrganizacia.EditValueObject) Then
                ' Bindings from Load or an earlier change are removed before rebinding. Only the
                ' address lookup's count is checked, on the assumption that legal form and address
                ' are always bound together.
                If BGridLookUpEditXnoSidloFirmy.DataBindings.Count > 0 Then
                    BGridLookUpEditPravnaForma.DataBindings.Clear()
                    BGridLookUpEditXnoSidloFirmy.DataBindings.Clear()
                End If


                Fw.Win.SpolFun.BindXpoGridLookup(BGridLookUpEditPravnaForma, tPravnaForma.Fields.PravnaForma.PropertyName, New Fw.Data.XPServerCollectionSourceSun(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, GetType(tPravnaForma), True), "PravnaForma!", {tPravnaForma.Fields.PravnaFormaKod.PropertyName, tPravnaForma.Fields.PravnaForma.PropertyName}, GridLookUpEditXnoVlastnaOrganizacia.EditValueObject, 0, "")
                Fw.Win.SpolFun.BindXpoGridLookup(BGridLookUpEditXnoSidloFirmy, "CelaAdresa", CType(GridLookUpEditXnoVlastnaOrganizacia.EditValueObject, tOrganizacia).Adresy, "FakturacnaAdresa!", {"Ulica", "PSC", "Mesto", "Stat.Stat"}, GridLookUpEditXnoVlastnaOrganizacia.EditValueObject, 0, "")
                ' Sets the address lookup's parent to the new organization; DetailMember keeps the
                ' value set during Load.
                BGridLookUpEditXnoSidloFirmy.ParentObject = CType(GridLookUpEditXnoVlastnaOrganizacia.EditValueObject, XpoEcoSun)
                BGridLookUpEditXnoSidloFirmy.Enabled = True
                BGridLookUpEditPravnaForma.Enabled = True
            Else
                ' With no organization selected the two lookups are only disabled; their previous
                ' bindings are not cleared.
                BGridLookUpEditPravnaForma.Enabled = False
                BGridLookUpEditXnoSidloFirmy.Enabled = False
            End If

            ' This runs even when the selection was cleared, so the parent form's organization
            ' follows NastaveniaGlobal.VlastnaOrganizacia, and PrepareParam then recomputes the
            ' XML text parameters from it.
            parentParamForm.pParamParEcoSun.lOrganizacia = NastaveniaGlobal.VlastnaOrganizacia
            parentParamForm.lText_XML.lNastavenaOrganizacia = NastaveniaGlobal.VlastnaOrganizacia
            parentParamForm.lText_XML.PrepareParam()
        End If
    End Sub


End Class
