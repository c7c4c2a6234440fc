' Edits one communication-number record (tKomunikacneCislo) by binding its text, lookup, check and
' combo editors to the record's members inside EditUnitOfWork. The parameterised constructor runs
' InitProperties. InitProperties links the record to its parent object, binds every editor and
' defaults the number type. When the form is shown, the type-change handler runs once, so the
' number type sets which editor buttons and mail options appear. Later edits of the type,
' establishment or priority update the editors or the record through their handlers. The editor
' buttons open a mailto link, an SMS dialog or a dial request on the main form.
Imports ObneDor.EcoSun.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Utils

Namespace Global.ObneDor.EcoSun.Win
Public Class EditCislo

    ''' <summary>
    ''' Typed view of the edited object that the handlers read and write through. VB runs field
    ''' initializers after the base constructor, so this captures whatever EditObject holds once
    ''' MyBase.New has run.
    ''' </summary>
    Public ReadOnly EditObjectCislo As Data.tKomunikacneCislo = Me.EditObject

    ''' <summary>
    ''' Designer-only constructor: it skips InitProperties, so nothing is bound.
    ''' </summary>
    Public Sub New()

        ' Toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()
        ' Must follow InitializeComponent, because InitProperties configures controls that
        ' InitializeComponent creates.
        InitProperties()

    End Sub


    Private Sub InitProperties()
        ' Parent links are copied only when EditMod is 0. For a tOsoba parent, the person, their
        ' establishment and their organization are all set, and both lookups are locked so the
        ' number stays attached to that person.
        If EditMod = 0 Then
            If ParentObject IsNot Nothing Then
                If TypeOf (ParentObject) Is Data.tOrganizacia Then
                    EditObjectCislo.Organizacia = ParentObject
                ElseIf TypeOf (ParentObject) Is Data.tPrevadzka Then
                    EditObjectCislo.Prevadzka = ParentObject
                    EditObjectCislo.Organizacia = CType(ParentObject, Data.tPrevadzka).Organizacia
                    BLookUpPrevadzka.Enabled = False
                ElseIf TypeOf (ParentObject) Is Data.tOsoba Then
                    EditObjectCislo.Osoba = ParentObject
                    EditObjectCislo.Prevadzka = CType(ParentObject, Data.tOsoba).Prevadzka
                    EditObjectCislo.Organizacia = CType(ParentObject, Data.tOsoba).Organizacia
                    BLookUpPrevadzka.Enabled = False
                    BLookUpOsoba.Enabled = False
                End If
            End If
        End If

        BindXpoTextEdit(BButtonEditCislo, NameOf(Data.tKomunikacneCislo.Cislo))
        BindXpoTextEdit(BTextEditPopis, NameOf(Data.tKomunikacneCislo.Popis))

        ' Type lookup lists every tTypCisla, showing the Typ and TypID columns.
        BindXpoLookup(BLookUpTypCisla, NameOf(Data.tKomunikacneCislo.TypCisla), New XPCollectionSun(EditUnitOfWork, GetType(Data.tTypCisla)), "TypCisla!", New String() {NameOf(Data.tTypCisla.Typ), NameOf(Data.tTypCisla.TypID)}, 1)

        ' With an organization parent, the establishment and person lists come from that
        ' organization's own collections. This reads EditObjectCislo.Organizacia, so it needs that
        ' reference to be set. Otherwise both lookups use server-side collections of all records.
        If ParentObject IsNot Nothing AndAlso TypeOf (ParentObject) Is Data.tOrganizacia Then
            BindXpoGridLookup(BLookUpPrevadzka, NameOf(Data.tPrevadzka.Nazov), (EditObjectCislo.Organizacia.Prevadzky), "Prevadzka!", New String() {NameOf(Data.tPrevadzka.IdPrevadzky), NameOf(Data.tPrevadzka.Nazov)}, 0)
            BindXpoGridLookup(BLookUpOsoba, NameOf(Data.tOsoba.CeleMeno), (EditObjectCislo.Organizacia.Osoby), "Osoba!", New String() {NameOf(Data.tOsoba.CeleMeno)}, 0)
        Else
            BindXpoGridLookup(BLookUpPrevadzka, NameOf(Data.tPrevadzka.Nazov), New XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tPrevadzka)), "Prevadzka!", New String() {NameOf(Data.tPrevadzka.IdPrevadzky), NameOf(Data.tPrevadzka.Nazov)}, 0)
            BindXpoGridLookup(BLookUpOsoba, NameOf(Data.tOsoba.CeleMeno), New XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tOsoba)), "Osoba!", New String() {NameOf(Data.tOsoba.CeleMeno)}, 0)
        End If

        ' A record without a type defaults to the tTypCisla whose TypID equals eTypCisla.Telefón,
        ' fetched from the same unit of work.
        If EditObjectCislo.TypCisla Is Nothing Then EditObjectCislo.TypCisla = EditUnitOfWork.FindObject(GetType(Data.tTypCisla), CriteriaOperator.Parse(NameOf(Data.tTypCisla.TypID) & "=?", Data.eTypCisla.Telefón))
        BindXpoLookup(BLookUpKat1, NameOf(Data.tKategoriaTelZoznam.Nazov), New XPCollectionSun(EditUnitOfWork, GetType(Data.tKategoriaTelZoznam)), "Kategoria!", New String() {NameOf(Data.tKategoriaTelZoznam.Nazov)})

        ' Priority is not data-bound. The combo is filled with the enum values and given one
        ' picture name per value, and its start value is read by member name.
        ' ImageComboBoxEditPriorita_SelectedIndexChanged writes it back.
        ImageComboBoxEditPriorita.Properties.DataSource = [Enum].GetValues(GetType(Data.EnumPriorita))
        uPanelGrid.SetImageComboPicturesInColumnEnum(GetType(Data.EnumPriorita), ImageComboBoxEditPriorita, New String() {"prior0", "prior1", "prior2"}, Nothing)
        ImageComboBoxEditPriorita.EditValue = EditObject.GetMemberValue(NameOf(Data.tKomunikacneCislo.Priorita))

        JeXapi = CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.CrmXapiPouzivat

        ' These visibilities last only until BLookUpTypCisla_EditValueChanged runs on Shown, which
        ' resets both buttons by number type.
        BButtonEditCislo.Properties.Buttons(0).Visible = JeXapi
        BButtonEditCislo.Properties.Buttons(1).Visible = JeXapi


        BindXpoCheckEdit(BCheckEditPosielatFaktury, NameOf(Data.tKomunikacneCislo.MailFaktury))
        BindXpoCheckEdit(BCheckEditEmailObj, NameOf(Data.tKomunikacneCislo.MailObjednavky))
        BindXpoCheckEdit(BCheckEditPosielatUpomienky, NameOf(Data.tKomunikacneCislo.MailUpomienky))
        BindXpoCheckEdit(BCheckEditPosielatDodaky, NameOf(Data.tKomunikacneCislo.MailDodaky))
        BindXpoCheckEdit(BCheckEditModul1, NameOf(Data.tKomunikacneCislo.MailModul1))

        ' Categories are chosen as several items; the selected Oid values go into the record's
        ' KategorieOid member.
        BindCheckedComboBox(BCheckedComboBoxEditXpcKategorie, New XPCollectionSun(Of Data.tKomunikacneCisloKategoria)(EditUnitOfWork), NameOf(Data.tKomunikacneCisloKategoria.Nazov), NameOf(Data.tKomunikacneCisloKategoria.Oid), NameOf(Data.tKomunikacneCislo.KategorieOid))

        If AplikaciaData.SpolocneAppData.SOLLEREN OrElse AplikaciaData.SpolocneAppData.ElveNix Then
            BCheckEditModul1.Text = My.Resources.Pro_EditCislo_EmailPrePrihlasenieDoAplikacieChester
        End If

    End Sub

    ''' <summary>
    ''' Anything that is not an enum value, such as a cleared editor, is stored as Nothing rather
    ''' than being cast.
    ''' </summary>
    Private Sub ImageComboBoxEditPriorita_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ImageComboBoxEditPriorita.EditValueChanged
        If Not TypeOf (ImageComboBoxEditPriorita.EditValue) Is [Enum] Then
            EditObject.SetMemberValue(NameOf(Data.tKomunikacneCislo.Priorita), Nothing)
        Else
            EditObject.SetMemberValue(NameOf(Data.tKomunikacneCislo.Priorita), ImageComboBoxEditPriorita.EditValue)
        End If
    End Sub


    Private Sub frmEditCislo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Shows the organization name in the assignment label only when the record has an
        ' organization with a non-empty name.
        If EditObjectCislo.Organizacia IsNot Nothing AndAlso Not String.IsNullOrEmpty(EditObjectCislo.Organizacia.Nazov) Then
            SimpleLabelItemPriradenieKontaktu.Text = EditObjectCislo.Organizacia.Nazov
        Else
        End If
    End Sub

    Public Sub LoadInitControls()
        ' When the type lookup is disabled, focus moves to the number editor with the caret at
        ' position 0.
        If Not BLookUpTypCisla.Enabled Then
            BButtonEditCislo.Select()
            BButtonEditCislo.Select(0, 0)
        End If
    End Sub

    Private Sub EditCislo_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        LoadInitControls()
        ' Called directly so that the type already on the record, such as the Telefón default,
        ' drives button and mail-option state before the user changes anything.
        BLookUpTypCisla_EditValueChanged(sender, e)
    End Sub
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Set from the global CrmXapiPouzivat setting in InitProperties.
    ''' </summary>
    Dim JeXapi As Boolean

    ''' <summary>
    ''' Receives True only when the selected type is Mail.
    ''' </summary>
    Private Sub ZapniVypniTypyMailov(pZapni As Boolean)
        ' ContentVisible hides the editor but keeps its layout cell. Mail options appear only with
        ' the Fenrevel module and an e-mail type.
        LayoutControlItemFakturacny.ContentVisible = CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Moduly.Fenrevel And pZapni
        BLayoutControlItemObj.ContentVisible = CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Moduly.Fenrevel And pZapni
        LayoutControlItemUpomienkovy.ContentVisible = CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Moduly.Fenrevel And pZapni
        BLayoutControlItemModul1.ContentVisible = CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Moduly.Fenrevel And pZapni
        BLayoutControlItemMailDodaky.ContentVisible = CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.Moduly.Fenrevel And pZapni
    End Sub

    ''' <summary>
    ''' Narrows the person list to the chosen establishment's persons. A person already selected is
    ''' cleared when they have no establishment or belong to a different one. An empty establishment
    ''' exits early and leaves the list unchanged.
    ''' </summary>
    Private Sub BLookUpPrevadzka_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpPrevadzka.EditValueChanged
        If Not DataSpolFun.MaHodnotu(sender.EditValue) Then Exit Sub
        BLookUpOsoba.Properties.DataSource = CType(sender.EditValue, Data.tPrevadzka).Osoby
        If DataSpolFun.MaHodnotu(BLookUpOsoba.EditValue) Then
            If CType(BLookUpOsoba.EditValue, Data.tOsoba).Prevadzka IsNot Nothing Then
                If Not CType(BLookUpOsoba.EditValue, Data.tOsoba).Prevadzka.Equals(CType(sender.EditValue, Data.tPrevadzka)) Then
                    BLookUpOsoba.EditValue = Nothing
                End If
            Else
                BLookUpOsoba.EditValue = Nothing
            End If
        End If
    End Sub

    Private Sub BButtonEditCislo_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditCislo.ButtonClick

        ' A missing value becomes an empty string, so both actions below receive text.
        Dim pom As String = If(BButtonEditCislo.EditValue Is Nothing, "", BButtonEditCislo.EditValue.ToString())

        Dim MainForm As frmMDISelneRixMain

        ' Button 0 acts by type: Mail opens a mailto link and Mobil opens the SMS dialog with
        ' CisloNormal. Other types do nothing on button 0. Button 1 asks the main form to dial the
        ' raw editor text.
        Select Case e.Button.Index
            Case 0
                If EditObjectCislo.TypCisla.TypID = Data.eTypCisla.Mail Then
                    OtvorLink(pom)
                ElseIf EditObjectCislo.TypCisla.TypID = Data.eTypCisla.Mobil Then
                    Dim frmSms As New PoslatSms(AplikaciaWin, FindForm, EditObjectCislo.CisloNormal)
                    frmSms.ShowDialog()
                End If
            Case 1
                ' The cast throws if the main form is not frmMDISelneRixMain.
                MainForm = CType(AplikaciaWin.MainForm, frmMDISelneRixMain)
                MainForm.XapiVytocCislo(pom)
        End Select
    End Sub

    ''' <summary>
    ''' Builds a mailto URI and starts it through the shell so the system's mail handler opens it.
    ''' Any start failure is caught and ignored, so the form stays open with no message.
    ''' </summary>
    Private Sub OtvorLink(link As String)
        Dim procCall As New Process()
        procCall.StartInfo.FileName = $"mailto:{link}"
        procCall.StartInfo.UseShellExecute = True
        Try
            procCall.Start()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BLookUpTypCisla_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpTypCisla.EditValueChanged
        Dim TypCisla1 As Data.tTypCisla = Nothing

        If DataSpolFun.MaHodnotu(BLookUpTypCisla.EditValue) Then
            TypCisla1 = TryCast(BLookUpTypCisla.EditValue, Data.tTypCisla)
        End If

        ' With no type selected, the buttons and mail options keep their current state.
        If TypCisla1 Is Nothing Then Return

        Dim TypCisla As Data.eTypCisla = CType(TypCisla1.TypID, Data.eTypCisla)

        ' Mail options are on only for the Mail type. The Fenrevel module flag inside
        ' ZapniVypniTypyMailov can still hide them.
        ZapniVypniTypyMailov(TypCisla = Data.eTypCisla.Mail)


        ' Both buttons start hidden and are re-shown by type. Mobil shows both, with the SMS
        ' tooltip on button 0. Mail shows only button 0, with the mail tooltip. Telefón shows only
        ' button 1 for dialling. Any other type leaves both hidden.
        BButtonEditCislo.Properties.Buttons(0).Visible = False
        BButtonEditCislo.Properties.Buttons(1).Visible = False

        If TypCisla = Data.eTypCisla.Mail Then
            BButtonEditCislo.Properties.Buttons(0).Visible = True
            BButtonEditCislo.Properties.Buttons(0).ToolTip = My.Resources.Pro_EditCislo_PoslatMail
        ElseIf TypCisla = Data.eTypCisla.Mobil Then
            BButtonEditCislo.Properties.Buttons(0).Visible = True
            BButtonEditCislo.Properties.Buttons(1).Visible = True
            BButtonEditCislo.Properties.Buttons(0).ToolTip = My.Resources.Pro_EditCislo_PoslatSMS
        ElseIf TypCisla = Data.eTypCisla.Telefón Then
            BButtonEditCislo.Properties.Buttons(1).Visible = True
        End If
    End Sub

End Class
End Namespace
