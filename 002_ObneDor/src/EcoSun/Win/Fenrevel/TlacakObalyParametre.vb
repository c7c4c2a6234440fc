' Provides a print-parameter form for choosing a month and an FV or FD agenda, checking the
' choices and turning them into a DevExpress filter on DokladFS fields. Both constructors fill the
' two combo boxes after the designer controls exist. Validator warns the user about bad values.
' DajCriteria passes the current values to the shared VytvorCriteria, which checks them again and
' builds the parameterized criterion.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls

Namespace EcoSun.Win.Fenrevel
Public Class TlacakObalyParametre

    Inherits TlacakBaseFenrevel

    Sub New()
        InitializeComponent()
        Inicializacia()
    End Sub

    Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun,
            ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem,
            ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
        Inicializacia()
    End Sub

    ''' <summary>
    ''' Must run after InitializeComponent, because it fills combo boxes that InitializeComponent
    ''' creates.
    ''' </summary>
    Private Sub Inicializacia()
        Me.TypParametrov = eGroupNastavenieTlace.RozsahDatumData
        Dim mes As Integer
        For mes = 1 To 12
            ' Each item shows the month number as text and stores it as an Integer value with no
            ' image, so EditValue converts directly in Mesiac.
            BImageComboBoxMesiac.Properties.Items.Add(New ImageComboBoxItem(mes.ToString(), mes, -1))
        Next
        ' Preselects the current month; in March, for example, EditValue becomes 3.
        BImageComboBoxMesiac.EditValue = DateTime.Today.Month
        BImageComboBoxAgenda.Properties.Items.Add(New ImageComboBoxItem("FV – Faktúry vystavené", "FV"))
        BImageComboBoxAgenda.Properties.Items.Add(New ImageComboBoxItem("FD – Faktúry došlé", "FD"))
        BImageComboBoxAgenda.EditValue = "FV"
    End Sub

    Public ReadOnly Property Mesiac As Integer
        Get
            ' When nothing is selected, the property returns 0, which Validator rejects as outside
            ' 1 to 12.
            If BImageComboBoxMesiac.EditValue Is Nothing Then
                Return 0
            Else
                Return CInt(BImageComboBoxMesiac.EditValue)
            End If
        End Get
    End Property

    Public ReadOnly Property Agenda As String
        Get
            Return CStr(BImageComboBoxAgenda.EditValue)
        End Get
    End Property

    Public Overrides Function Validator() As Boolean
        If Me.Mesiac < 1 OrElse Me.Mesiac > 12 Then
            Info.Vystraha("Vyberte mesiac od 1 do 12.")
            Return False
        End If
        ' Option Compare Text makes these comparisons ignore case, so "fv" also passes.
        If Me.Agenda <> "FV" AndAlso Me.Agenda <> "FD" Then
            Info.Vystraha("Vyberte agendu FV alebo FD.")
            Return False
        End If
        Return True
    End Function

    Public Function DajCriteria() As CriteriaOperator
        Return TlacakObalyParametre.VytvorCriteria(Me.Mesiac, Me.Agenda)
    End Function

    ''' <summary>
    ''' Shared so a criterion can be built without the form; invalid input throws here instead of
    ''' showing a warning.
    ''' </summary>
    Public Shared Function VytvorCriteria(lMesiac As Integer, lAgenda As String) As CriteriaOperator
        If lMesiac < 1 OrElse lMesiac > 12 Then Throw New ArgumentOutOfRangeException("lMesiac")
        If lAgenda <> "FV" AndAlso lAgenda <> "FD" Then Throw New ArgumentException("Vyberte agendu FV alebo FD.", "lAgenda")
        ' The placeholders bind in order: month, True for FA, then Tpoh taken from the agenda (FV
        ' gives VE, FD gives PE); (5, "FD") matches May documents with FA True and Tpoh PE.
        Dim lCriteria As CriteriaOperator = CriteriaOperator.Parse("GetMonth(DokladFS.Datum) = ?" &
                                                                   " And DokladFS.FA = ?" &
                                                                   " And DokladFS.Tpoh = ?",
                                                                   lMesiac,
                                                                   True,
                                                                   If(lAgenda = "FV", eTpoh.VE, eTpoh.PE))
        Return lCriteria
    End Function

End Class
End Namespace
