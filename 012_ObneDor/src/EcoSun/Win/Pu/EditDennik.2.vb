' Edit form for a journal document (tDennikDoklad) and its items (tDennik), whichever of the two
' the form was opened with. EditObjectDoklad always resolves the document, creating one for an
' item that has none. EditObjectPol is the item at the form's binding position over that
' document's Polozky. The constructor makes sure there is at least one item, moves the binding
' position to the edited item and calls InitProperties. It then sets the zero-period flag and
' subscribes to the document's chained-collection change event.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class EditDennik
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private WithEvents DXErrorProviderPol As bDXErrorProvider
    Private WithEvents DXErrorProviderDok As bDXErrorProvider
    ''' <summary>
    ''' Set only in the constructor, when the parent grid panel's period selection holds exactly one
    ''' key equal to 0; the current item gets the same flag.
    ''' </summary>
    Private NulteObdobie As Boolean = False

    Dim txtPredpisUhrada As String = String.Empty 'načítaná predpisová úhrada z uvedeného dátumu splatnosti
    Private ReadOnly ZdrojCiastkyCM As New Dictionary(Of Tuple(Of tDennik, Boolean), Boolean) 'že postup pri prevodnom výpočte a zaokrúhlení
    'sa musí deliť na editovanie settlementu na úhrade alebo položke
    Private ReadOnly Property JeUhrada As Boolean
        Get
            ' An item counts as a payment when it carries a Saldo object.
            Return EditObjectPol.Saldo IsNot Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property EditObjectMaZmenyPoShown As Boolean
        Get
            Dim edDok = EditObjectDoklad
            If edDok?.MaZmenyPoShown Then Return True
            If EditObjectPol?.MaZmenyPoShown Then Return True
            ' Currency changes are checked only while the currency lookup has data bindings; if no
            ' check returns True, the property returns the default False.
            If edDok IsNot Nothing AndAlso BLookUpEditMena IsNot Nothing AndAlso BLookUpEditMena.DataBindings.Count > 0 AndAlso edDok.Polozky.Cast(Of tDennik).Any(AddressOf ZmenenaPolozkaCM) Then Return True
        End Get
    End Property

    Public ReadOnly Property EditObjectDoklad As tDennikDoklad
        Get
            If EditObject Is Nothing Then
                Return Nothing
            ElseIf TypeOf EditObject Is tDennikDoklad Then
                Return DirectCast(EditObject, tDennikDoklad)
            Else
                ' For an item without a document, a new document is created in the same unit of
                ' work and linked both ways, so later calls return that same instance.
                Dim d = DirectCast(EditObject, tDennik).DennikDoklad
                If d Is Nothing Then
                    d = New tDennikDoklad(DirectCast(EditUnitOfWork, UnitOfWorkEcoSun))
                    DirectCast(EditObject, tDennik).DennikDoklad = d
                    d.AktualnaPolozka = DirectCast(EditObject, tDennik)
                End If
                Return d
            End If
        End Get
    End Property

    Public ReadOnly Property EditObjectPol As tDennik
        Get
            Dim edDok = EditObjectDoklad
            If edDok Is Nothing OrElse edDok.Polozky.Count = 0 Then Return Nothing
            ' The current item is whatever the form's binding position over Polozky points to, so
            ' it follows any change of that position.
            Return TryCast(BindingContext(edDok.Polozky).Current, tDennik)
        End Get
    End Property

    Public ReadOnly Property BindingColDoklad As Object
        Get
            If TypeOf EditObject Is tDennikDoklad Then
                Return EditCollection
            Else
                Return DirectCast(EditObject, tDennik).DennikDoklad
            End If
        End Get
    End Property


    Public ReadOnly Property BindingColPol As Object
        Get
            Return EditObjectDoklad.Polozky
        End Get
    End Property


    Public ReadOnly Property PovolenyZapisDphPreUcet As Boolean
        Get
            If EditObjectPol.Ucet Is Nothing Then Return False
            ' Example: an account code of 343100 gives True from its first three characters;
            ' otherwise the account's AgendaDPH flag decides. Or evaluates both sides.
            Return Strings.Left(EditObjectPol.Ucet.Ucet, 3) = "343" Or EditObjectPol.Ucet.AgendaDPH
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        ' Ensures EditObjectPol has an item to bind before InitProperties runs.
        If EditObjectDoklad.Polozky.Count = 0 Then
            Dim pol As New tDennik(DirectCast(EditUnitOfWork, UnitOfWorkEcoSun)) 'pridanie prvej položky
            EditObjectDoklad.Polozky.Add(pol)
        End If

        ' When an item was opened as a new or changed record, the binding position moves to that
        ' item's index so EditObjectPol returns it.
        If TypeOf EditObject Is tDennik AndAlso (EditMod = Fw.Win.EditMod.ZmenaZaznamu OrElse EditMod = Fw.Win.EditMod.NovyZaznam) Then
            'pre posun záznamu pozície v dokumente pre Zmenu
            'pre položky dokumentu možno ísť cez položku
            BindingContext(BindingColPol).Position = EditObjectDoklad.Polozky.IndexOf(EditObject)
        End If

        InitProperties() 'spôsobí prebindovanoe objektu ktorý sa načítal podľa XID 

        If ParentPanel IsNot Nothing AndAlso TypeOf ParentPanel Is uPanelGridDennik AndAlso DirectCast(ParentPanel, uPanelGridDennik).VyberObdobia IsNot Nothing Then
            Dim kluce = DirectCast(ParentPanel, uPanelGridDennik).VyberObdobia.VybraneKluce
            If kluce IsNot Nothing AndAlso kluce.Count = 1 AndAlso CInt(kluce(0)) = 0 Then
                NulteObdobie = True
                EditObjectPol.NulteObdobie = True
            End If
        End If

        ' Subscribed last, after binding and the zero-period flag are already set.
        AddHandler EditObjectDoklad.ZmenaZretazenejKolekcie, AddressOf EditZmenaZretazenejKolekcie
    End Sub

End Class
End Namespace
