' Edits one tOsvedcenie record in a detail form built from four chained lookups (TypSkolenia,
' DruhSkolenia, TypOsvedcenia, KategoriaOsvedcenia) plus employee, number, name and date fields.
' Each lookup's change handler clears the next lookup, so one change empties every lookup below
' it. Changing DruhSkolenia or BDateEditOd queues Zmena, which fills BDateEditDo from the start
' date and the selected DruhSkolenia's Platnost. Grid picks and MenilNaFormulari events rebind the
' four lookups through ResetBindingov. Tab pages build their attachment and note panels only when
' first initialized.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors


Public Class EditZaznamSkolenie
    Inherits _frmEditDetail
    ''' <summary>
    ''' Field initializers run right after the base constructor, so this holds whatever EditObject
    ''' the base set up, cast once; it does not follow later reassignments of EditObject.
    ''' </summary>
    Public ReadOnly EditObjectOsvedcenie As tOsvedcenie = EditObject
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Bindings must exist before InitProperties writes Osoba onto the edited object.
        InitControlls()
        InitProperties()
    End Sub
    Private Sub BLookUpEditXnoTypSkolenia_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoTypSkolenia.EditValueChanged
        ' While the form is still loading, the bound values must stay as they are, so nothing is
        ' cleared.
        If Not Loaded Then Exit Sub
        ' Setting this to Nothing fires the DruhSkolenia handler, which clears TypOsvedcenia,
        ' which clears Kategoria.
        Me.BLookUpEditXnoDruhSkolenia.EditValue = Nothing
    End Sub
    Private Sub BLookUpEditXnoDruhSkolenia_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoDruhSkolenia.EditValueChanged
        If Not Loaded Then Exit Sub
        Me.BLookUpEditXnoTypOsvedcenia.EditValue = Nothing
        ' BeginInvoke posts Zmena to the message loop, so it runs after this handler returns.
        BeginInvoke(New DelZmena(AddressOf Zmena))
    End Sub
    Private Sub BLookUpEditXnoTypOsvedcenia_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoTypOsvedcenia.EditValueChanged
        If Not Loaded Then Exit Sub
        Me.BLookUpEditXnoKategoria.EditValue = Nothing
    End Sub

    Private Sub BDateEditOd_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditOd.EditValueChanged
        If Not Loaded Then Exit Sub
        BeginInvoke(New DelZmena(AddressOf Zmena))
    End Sub

    ''' <summary>
    ''' One handler serves three lookups despite its name; any grid pick rebinds the whole chain.
    ''' </summary>
    Private Sub BLookUpEditXnoTypSkolenia_EditValueChangedVyberZGridu(sender As Object, RovnakyVyber As Boolean) Handles BLookUpEditXnoTypSkolenia.EditValueChangedVyberZGridu, BLookUpEditXnoDruhSkolenia.EditValueChangedVyberZGridu, BLookUpEditXnoTypOsvedcenia.EditValueChangedVyberZGridu
        ResetBindingov()
    End Sub
    Private Sub BLookUpEditControlls_MenilNaFormulari() Handles BLookUpEditXnoKategoria.MenilNaFormulari, BLookUpEditXnoDruhSkolenia.MenilNaFormulari, BLookUpEditXnoTypSkolenia.MenilNaFormulari, BLookUpEditXnoTypOsvedcenia.MenilNaFormulari
        ResetBindingov()
    End Sub
    Private Sub BXtraTabControlZalosky_PageInit(page As bXtraTabPage) Handles BXtraTabControlZalosky.PageInit
        If page Is BXtraTabPagePrilohy Then
            Dim P As New uPanelGridFileEcoSun()
            page.AddPanel(P, LayNew)
            ' The attachments grid works as a child edit of the same EditObject, over its
            ' "Prilohy" member.
            P.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, False, Nothing, True)
        ElseIf page Is Me.BXtraTabPagePoznamka Then
            Dim P As New RTFpanel
            page.AddUserControl(P, Nothing)
            BindXpoRtfPanel(P, "Poznamka")
        End If
    End Sub
    Private Sub Zmena()
        ' Platnost doubles as a condition and a month count; zero counts as False, so no end date
        ' is computed.
        If MaHodnotu(Me.BLookUpEditXnoDruhSkolenia.EditValue) AndAlso CType(Me.BLookUpEditXnoDruhSkolenia.EditValueObject, tDruhSkolenie).Platnost Then
            If MaHodnotu(Me.BDateEditOd.EditValue) Then
                ' Commits the pending edit of the current EditCollection item before the end date
                ' is overwritten.
                BindingContext(EditCollection).EndCurrentEdit()
                ' Adds Platnost months, e.g. Platnost 12 gives the same day one year later;
                ' AddMonths clamps a day such as the 31st to the last day of a shorter month.
                Me.BDateEditDo.EditValue = CType(Me.BDateEditOd.EditValue, Date).AddMonths(CType(Me.BLookUpEditXnoDruhSkolenia.EditValueObject, tDruhSkolenie).Platnost)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clears and repeats the four lookup bindings from InitControlls; cascading settings are not
    ''' touched here.
    ''' </summary>
    Private Sub ResetBindingov()
        BLookUpEditXnoTypSkolenia.DataBindings.Clear()
        Me.BindXpoLookupView(BLookUpEditXnoTypSkolenia, "Nazov", Me.GetView(Of tTypSkolenie)(Nothing, Nothing), "TypSkolenia!", {"Nazov"}, 0)
        BLookUpEditXnoDruhSkolenia.DataBindings.Clear()
        Me.BindXpoLookupView(BLookUpEditXnoDruhSkolenia, "Nazov", Me.GetView(Of tDruhSkolenie)(Nothing, Nothing), "DruhSkolenia!", {"Nazov", "$TypSkolenia"}, 0)
        BLookUpEditXnoTypOsvedcenia.DataBindings.Clear()
        Me.BindXpoLookupView(BLookUpEditXnoTypOsvedcenia, "Nazov", Me.GetView(Of tTypOsvedcenie)(Nothing, Nothing), "TypOsvedcenia!", {"Nazov", "$DruhSkolenia"}, 0)
        BLookUpEditXnoKategoria.DataBindings.Clear()
        Me.BindXpoLookupView(BLookUpEditXnoKategoria, "Nazov", Me.GetView(Of tKategoriaOsvedcenie)(Nothing, Nothing), "KategoriaOsvedcenia!", {"Nazov", "$TypOsvedcenia"}, 0)
    End Sub
    Sub InitControlls()
        ' The employee list shows PriezviskoMenoTitul plus the organization's Nazov as a second
        ' column.
        Me.BindXpoLookupView(BLookUpEditXnoZamestnanec, tOsoba.Fields.PriezviskoMenoTitul.PropertyName, Me.GetView(Of tOsoba)(Nothing, Nothing), "Osoba!", {tOsoba.Fields.PriezviskoMenoTitul.PropertyName, tOsoba.Fields.Organizacia.Nazov.PropertyName}, 0)
        Me.BindXpoLookupView(BLookUpEditXnoTypSkolenia, "Nazov", Me.GetView(Of tTypSkolenie)(Nothing, Nothing), "TypSkolenia!", {"Nazov"}, 0)
        Me.BindXpoLookupView(BLookUpEditXnoDruhSkolenia, "Nazov", Me.GetView(Of tDruhSkolenie)(Nothing, Nothing), "DruhSkolenia!", {"Nazov", "$TypSkolenia"}, 0)
        Me.BLookUpEditXnoDruhSkolenia.VypniTriBodkyTlacitka = True
        Me.BLookUpEditXnoDruhSkolenia.VypniNovy = True
        ' DruhSkolenia rows are filtered by the value picked in TypSkolenia, matched through the
        ' TypSkolenia member.
        Me.BLookUpEditXnoDruhSkolenia.CascadingOwner = Me.BLookUpEditXnoTypSkolenia
        Me.BLookUpEditXnoDruhSkolenia.Properties.CascadingMember = "TypSkolenia"

        Me.BindXpoLookupView(BLookUpEditXnoTypOsvedcenia, "Nazov", Me.GetView(Of tTypOsvedcenie)(Nothing, Nothing), "TypOsvedcenia!", {"Nazov", "$DruhSkolenia"}, 0)
        Me.BLookUpEditXnoTypOsvedcenia.VypniTriBodkyTlacitka = True
        Me.BLookUpEditXnoTypOsvedcenia.VypniNovy = True
        Me.BLookUpEditXnoTypOsvedcenia.CascadingOwner = Me.BLookUpEditXnoDruhSkolenia
        Me.BLookUpEditXnoTypOsvedcenia.Properties.CascadingMember = "DruhSkolenia"
        Me.BindXpoLookupView(BLookUpEditXnoKategoria, "Nazov", Me.GetView(Of tKategoriaOsvedcenie)(Nothing, Nothing), "KategoriaOsvedcenia!", {"Nazov", "$TypOsvedcenia"}, 0)
        Me.BLookUpEditXnoKategoria.VypniTriBodkyTlacitka = True
        Me.BLookUpEditXnoKategoria.VypniNovy = True
        Me.BLookUpEditXnoKategoria.CascadingOwner = Me.BLookUpEditXnoTypOsvedcenia
        Me.BLookUpEditXnoKategoria.Properties.CascadingMember = "TypOsvedcenia"
        Me.BindXpoTextEdit(BTextEditCisloZaznamu, "CisloOsvedcenia")
        Me.BindXpoDateEdit(Me.BDateEditOd, "PlatnostOd")
        Me.BindXpoDateEdit(Me.BDateEditDo, "PlatnostDo")
        Me.BindXpoTextEdit(Me.BTextEditNazov, "Nazov")


    End Sub
    Private Sub InitProperties()
        ' Without a parent object the employee lookup stays editable and Osoba is left as bound.
        If Me.ParentObject Is Nothing Then Exit Sub
        If TypeOf ParentObject Is tOsoba Then
            Me.BLookUpEditXnoZamestnanec.Enabled = False
            ' Opened from a tOsoba, the record is tied to that person and the employee lookup is
            ' locked.
            Me.EditObjectOsvedcenie.Osoba = ParentObject
        End If
    End Sub

    ''' <summary>
    ''' Parameterless delegate used only to pass Zmena to BeginInvoke.
    ''' </summary>
    Private Delegate Sub DelZmena()

End Class
