' Edit form for a service repair document that binds three posting and export checkboxes to the
' edited object and decides which of them may be changed. The parameterised constructor runs
' InitProperties after InitializeComponent, so the controls exist before they are bound and
' enabled. The invoice and stock flags become editable only for records with a non-empty Zaz_hpr
' and no matching journal document. The nullable properties return Nothing for a disabled box, so
' callers can tell "not editable" from "unchecked".
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class EditServisnaOpravaDoklad : Inherits Fw.Win._frmEditDetail

#Region "Konstruktory"
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' Same pattern for all three flags: Nothing while the box is disabled, otherwise its checked
    ''' state.
    ''' </summary>
    Public ReadOnly Property ZauctFa As Boolean?
        Get
            If Not BCheckEditZauctFa.Enabled Then Return Nothing
            Return BCheckEditZauctFa.Checked
        End Get
    End Property
    Public ReadOnly Property ZauctSkl As Boolean?
        Get
            If Not BCheckEditZauctSkl.Enabled Then Return Nothing
            Return BCheckEditZauctSkl.Checked
        End Get
    End Property
    Public ReadOnly Property EdiExpImp As Boolean?
        Get
            If Not BCheckEditEdiExpImp.Enabled Then Return Nothing
            Return BCheckEditEdiExpImp.Checked
        End Get
    End Property

    ''' <summary>
    ''' Read whether or not the box is enabled; InitProperties enables it only when at least one
    ''' posting flag is editable.
    ''' </summary>
    Public ReadOnly Property UplatnitNaVsetkyOznaceneZaznamy As Boolean
        Get
            Return BCheckEditUplatnitNaVsetkyOznaceneZaznamy.Checked
        End Get
    End Property

    Public ReadOnly Property EditDoklad As Data.tDokladFS
        Get
            ' Nothing when no object is being edited; the cast fails if EditObject is another
            ' type.
            If EditObject Is Nothing Then Return Nothing
            Return CType(EditObject, Data.tDokladFS)
        End Get
    End Property
#End Region
#Region "Private a Pomocne procedury"

    Private Sub InitProperties()
        BindXpoCheckEdit(BCheckEditZauctFa, "ZauctFa")
        BindXpoCheckEdit(BCheckEditZauctSkl, "ZauctSkl")
        BindXpoCheckEdit(BCheckEditEdiExpImp, "EdiExpImp")
        EditDoklad.AplikacnaLogikaVypnuta = True
        If ImportovanyZVFP(True) Then BCheckEditZauctFa.Enabled = True Else BCheckEditZauctFa.Enabled = False
        If ImportovanyZVFP(False) Then BCheckEditZauctSkl.Enabled = True Else BCheckEditZauctSkl.Enabled = False
        ' Must run after the line above, which sets Enabled both ways, or the invoice flag would
        ' be unlocked again. The cast requires EditObject to be a tDokladFenrevelShop.
        If CType(EditDoklad, Data.tDokladFenrevelShop).TpohInterny Then BCheckEditZauctFa.Enabled = False
        BCheckEditUplatnitNaVsetkyOznaceneZaznamy.Enabled = BCheckEditZauctFa.Enabled OrElse BCheckEditZauctSkl.Enabled

    End Sub
    ''' <summary>
    ''' With fa True the invoice journal document is tested, otherwise the stock one. For example, a
    ''' non-empty Zaz_hpr and a DennikDokladFa of Nothing give True. And evaluates both operands.
    ''' </summary>
    Private Function ImportovanyZVFP(ByVal fa As Boolean) As Boolean
        Dim doc As Data.tDokladFS = CType(EditObject, Data.tDokladFS)
        If fa Then
            If Not doc.Zaz_hpr.IsEmpty And doc.DennikDokladFa Is Nothing Then
                Return True
            End If
        Else
            If Not doc.Zaz_hpr.IsEmpty And doc.DennikDokladSkl Is Nothing Then
                Return True
            End If
        End If
        Return False
    End Function
#End Region

End Class
End Namespace
