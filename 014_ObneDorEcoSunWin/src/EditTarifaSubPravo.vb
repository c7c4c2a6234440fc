' Detail edit form for a tTarifaSubPravo record that hangs under a parent tTarifaPravo. The
' constructor that takes parameters binds the controls and links the record to its tariff.
' Changing the valuation lookup sets the tariff value, then recalculates the reward. The tariff
' value can be filled in from the most recent sibling record in the parent collection.
Option Compare Text
#Region "Imports"
Option Explicit On
Option Strict Off

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
#End Region

Public Class EditTarifaSubPravo
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Tariff this record belongs to. InitProperties sets it, and it supplies the description and
    ''' the default valuation.
    ''' </summary>
    Private pomOdkaz As tTarifaPravo = Nothing

#Region "Constructors"
    Public Sub New()
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Runs after InitializeComponent because it binds the controls the designer creates; the
        ' parameterless constructor skips it.
        InitProperties()
    End Sub
#End Region
#Region "Properties"
    Private Sub InitProperties()

        'ak je vycisleny objekt, tak kontrola vsetko iba skopiruje
        If Not editPravo.Vycislenie Is Nothing Then
            ' When the record already has a Vycislenie, its existing Tarifa is kept; otherwise the
            ' parent object becomes its tariff.
            pomOdkaz = editPravo.Tarifa

            'ak je objekt prvotne vytvoreny a odkaz je null, naplni sa z nadradeneho objektu
            'lebo ak ma nadradeny objekt naplnene hodnoty, tak ich nadradeny objekt dostane cez kontrolku
        Else
            pomOdkaz = CType(ParentObject, tTarifaPravo)
            editPravo.Tarifa = pomOdkaz
        End If


        ' The description is always overwritten with the tariff's description, even for existing
        ' records.
        editPravo.Popis = pomOdkaz.Popis

        'samotne datove prvky pre editaciu
        BindXpoDateEdit(BDateEditDatum, "Datum")
        BindXpoTextEdit(BCalcEditTarifHodVec, "TarifHodnota")
        BindXpoTextEdit(BCalcEditPocUcast, "PocOsob")
        BindXpoTextEdit(BCalcEditOdmena, "Odmena")
        BindXpoCheckEdit(BCheckEditNepocitat, "Nepocitat")


        ' The valuation defaults to the one on the tariff's Vycislenie, so that Vycislenie must be
        ' set when this runs.
        If CType(EditObject, tTarifaSubPravo).VycislVeciVyjadrenie Is Nothing Then
            CType(EditObject, tTarifaSubPravo).VycislVeciVyjadrenie = pomOdkaz.Vycislenie.VycislVeciVyjadrenie
        End If
        ' Lists every tHodnotuVeciVyjadreniePravo in the edit unit of work and shows its Kod,
        ' Nazov and Podiel columns.
        BindXpoLookup(BLookUpEditXpcVycVeci, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tHodnotuVeciVyjadreniePravo)), "VycislVeciVyjadrenie!", New String() {"Kod", "Nazov", "Podiel"})
    End Sub

    Private Sub frmEditAdresa_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadInitControls()
        Text = AplikaciaData.NazovTabulky(EditUnitOfWork, GetType(tTarifaSubPravo))
    End Sub
    Public Sub LoadInitControls()
        BDateEditDatum.Select()
    End Sub

    ''' <summary>
    ''' A right click opens the grid of value records. A left click opens the record's linked value
    ''' record, and only when one is set.
    ''' </summary>
    Private Sub BSimpleButtonOdmena_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles BSimpleButtonOdmena.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            AplikaciaWin.ZobrazGridZaTypTabuly(AplikaciaWin, GetType(tHodnotaVeciPravo), EditMod.ZobrazeniaGrid, Nothing)
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            If Not editPravo.HodnotaVeciPravo Is Nothing Then
                AplikaciaWin.MainForm.SpustEditOknoEditObj(editPravo.HodnotaVeciPravo, Nothing, AplikaciaWin, oPomocnyObjekt, EditMod.ZobrazeniaGrid, Nothing, Nothing, "", Nothing, Nothing, Nothing, True)
            End If
        End If
    End Sub
#End Region

#Region "Drobne Metody"

    Public ReadOnly Property editPravo() As tTarifaSubPravo
        Get
            Return CType(EditObject, tTarifaSubPravo)
        End Get
    End Property

#End Region
#Region "Events Handlers"

    Private Sub BGridLookUpEditXnoUkon_EditValueChanged_1(ByVal sender As Object, ByVal e As System.EventArgs)
        BindingContext(EditCollection).EndCurrentEdit()
    End Sub
    Private Sub BCalcEditPocUcast_EditValueChanged(sender As Object, e As System.EventArgs) Handles BCalcEditPocUcast.EditValueChanged
        ' Clamps the participant count to at least 1: empty, 0 or -3 all become 1, while 4 stays
        ' 4.
        If CType(sender, bCalcEdit).EditValue Is DBNull.Value _
        Or (Not CType(sender, bCalcEdit).EditValue Is DBNull.Value AndAlso CInt(CType(sender, bCalcEdit).EditValue) < 1) Then CType(sender, bCalcEdit).EditValue = 1
    End Sub

    ''' <summary>
    ''' A valuation whose Kod is not "HN01" forces the tariff value to 0 and locks the field. With
    ''' HN01 or no valuation, the field is unlocked, and on new records it is prefilled from the
    ''' newest-dated sibling that has a positive, non-computed value. For example, siblings with 120
    ''' (older) and 150 (newer) give 150.
    ''' </summary>
    Private Sub NastavTarifHodnotu()

        If Not IsNothing(editPravo.VycislVeciVyjadrenie) Then
            If editPravo.VycislVeciVyjadrenie.Kod <> "HN01" Then
                editPravo.TarifHodnota = 0
                BCalcEditTarifHodVec.Enabled = False
                Return
            End If
        End If
        BCalcEditTarifHodVec.Enabled = True
        If EditMod = EditMod.Novy_zaznam Then

            ' Filters a view of the parent collection rather than querying the database, so
            ' unsaved siblings are included.
            Dim POM As New DevExpress.Xpo.XPCollection(CType(ParentCollection, DevExpress.Xpo.XPBaseCollection), DevExpress.Data.Filtering.CriteriaOperator.Parse("TarifHodnota>? And Vypocitavany=?", 0, False))

            POM.Sorting.Add(New SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Descending))

            If POM.Count > 0 Then

                Dim tarifa As Decimal
                tarifa = CType(POM.Object(0), tTarifaSubPravo).TarifHodnota
                If Not IsNothing(tarifa) Then
                    editPravo.TarifHodnota = tarifa
                End If
            End If
            POM.Dispose()

        End If

    End Sub

    Private Sub BLookUpEditXpcVycVeci_EditValueChanged(sender As Object, e As System.EventArgs) Handles BLookUpEditXpcVycVeci.EditValueChanged

        ' An empty selection is ignored, so the previous valuation stays.
        If sender.EditValue Is DBNull.Value Then Return

        editPravo.VycislVeciVyjadrenie = CType(sender.EditValue, tHodnotuVeciVyjadreniePravo)

        NastavTarifHodnotu()

        ' Runs after the valuation and tariff are set, so the reward is computed from the updated
        ' values.
        editPravo.VyratajOdmenu(editPravo, False)

    End Sub

#End Region

End Class
