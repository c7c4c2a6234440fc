' Edits a record's Kod, four check flags and a document-type code, binding each editor to the
' edited object. The type lookup lists every tDokladTyp code from the edit unit of work, sorted by
' Kod, followed by twenty generated SHOP codes. When the chosen type changes, all four flag check
' boxes are hidden, and then only the pair matching that type's movement kind is shown again.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Extensions
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.MultiClasses
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
''' Formular pre editaciu kodu pre DorraTix a typu dokladu.
''' </summary>
Public Class EditDorraTixTypDokladu

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Konstruktor so vstupnym parametrom.
    ''' </summary> 
    ''' <param name="lEDP">Parametre editacie detailu.</param>
    Public Sub New(ByVal lEDP As EditDetailParametre)
        MyBase.New(lEDP)

        InitializeComponent()

        ' InitProperties must run after InitializeComponent, because it binds controls that the
        ' designer creates.
        InitProperties()

    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditKod, "Kod")
        BindXpoCheckEdit(BCheckEditDL, "DL")
        BindXpoCheckEdit(BCheckEditFA, "FA")
        BindXpoCheckEdit(BCheckEditOBJ, "OBJ")
        BindXpoCheckEdit(BCheckEditPFA, "PFA")

        ' Nacitanie do shopITemov
        Dim ZoznamTypov = (From poh In New XPQuery(Of tDokladTyp)(EditUnitOfWork) Order By poh.Kod Select poh).ToList()
        ' Wrapping both the real types and the SHOP codes in clsTypDokladuShop gives the lookup
        ' one list with a single Kod column, used for both display and value.
        ZoznamPreLookup = ZoznamTypov.Select(Function(POh) New clsTypDokladuShop(POh)).ToList()
        ' Numbers are zero-padded to two digits, so 7 gives SHOP07 and the list runs from SHOP01
        ' to SHOP20.
        ZoznamPreLookup.AddRange(From klav In Enumerable.Range(1, 20) Select New clsTypDokladuShop(String.Format("SHOP{0:00}", klav)))

        BLookUpEditTypDokladu.Properties.DisplayMember = "Kod"
        BLookUpEditTypDokladu.Properties.ValueMember = "Kod"
        BLookUpEditTypDokladu.DataBindings.Add("EditValue", EditObject, "TypDokladu", True, DataSourceUpdateMode.OnPropertyChanged)
        BLookUpEditTypDokladu.Properties.DataSource = ZoznamPreLookup

    End Sub

    Private ZoznamPreLookup As List(Of clsTypDokladuShop)

    ''' <summary>
    ''' All four flags start hidden, so an empty code, a code with no matching tDokladTyp, or any
    ''' other movement kind leaves every flag hidden.
    ''' </summary>
    Private Sub FajkyZmen(pTypDokladu As String)

        BLayoutControlItemDL.ContentVisible = False
        BLayoutControlItemFA.ContentVisible = False
        BLayoutControlItemOBJ.ContentVisible = False
        BLayoutControlItemPFA.ContentVisible = False

        If pTypDokladu.IsEmpty Then Exit Sub

        Dim Typ = EditUnitOfWork.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), pTypDokladu))

        If Typ Is Nothing Then Exit Sub

        ' V and P show DL and FA, while O and JO show OBJ and PFA.
        Select Case Typ.TypPohybu.Tpoh
            Case eTpoh.V, eTpoh.P
                BLayoutControlItemDL.ContentVisible = True
                BLayoutControlItemFA.ContentVisible = True
            Case eTpoh.O, eTpoh.JO
                BLayoutControlItemOBJ.ContentVisible = True
                BLayoutControlItemPFA.ContentVisible = True
        End Select

    End Sub

    Private Sub EditDorraTixTypDokladu_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Systemove.IsDesignMode Then Exit Sub


    End Sub

    Private Class clsTypDokladuShop

        Public Sub New(pTypDokladu As tDokladTyp)
            Kod = pTypDokladu.Kod
        End Sub

        Public Sub New(pKod As String)
            Kod = pKod
        End Sub

        Public ReadOnly Property Kod As String

    End Class

    Private Sub BLookUpEditTypDokladu_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditTypDokladu.EditValueChanged

        Dim Buniek As String = String.Empty
        ' A missing value is passed on as an empty string, so FajkyZmen hides all the flags.
        If DataSpolFun.MaHodnotu(BLookUpEditTypDokladu.EditValue) Then
            Buniek = BLookUpEditTypDokladu.EditValue.ToString
        End If

        FajkyZmen(Buniek)

    End Sub

End Class
