' Edits one tZalohyPravo record in a detail form built on _frmEditDetail. The parameterized
' constructor binds each input control to a property of the edited object, and on load the form
' focuses the date field and takes its caption from the singular table name.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Public Class EditZalohaPravo
    Inherits _frmEditDetail
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Only this constructor sets up bindings, and InitializeComponent must run first so the bound
    ''' controls exist.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()
        ' ACTIONS ---------------------------------------------------
        ' 1. Databinding - väzby na objekt

        'Ak vytvaram novy zaznam, tak predvyplnim datum
        If Me.EditMod = EditMod.NewRec Then
            ' Now includes the current time of day, not just the date.
            editPravo.Datum = Now
        End If

        Dim EditObj As tVycisleniePravo = Nothing
        If Not editPravo.Vycislenie Is Nothing Then
            EditObj = editPravo.Vycislenie
        Else
            EditObj = ParentObject
        End If
        'Väzby
        BindXpoDateEdit(BDateEditDatum, NameOf(tZalohyPravo.Datum))
        BindXpoTextEdit(BCalcEditHodnota, NameOf(tZalohyPravo.Hodnota))
        BindImageComboBoxEditEnum(BLookUpEditTypPlatby, GetType(eTypPlatby), NameOf(tZalohyPravo.TypPlatby), False)
        BindXpoCheckEdit(BCheckEditNepocitat, NameOf(tZalohyPravo.Nepocitat))
        BindXpoTextEdit(BTextEditZaplatilk, NameOf(tZalohyPravo.ZaplatilKto))
        BindXpoTextEdit(BTextEditPopis, NameOf(tZalohyPravo.Popis))
    End Sub
    Private Sub frmEditAdresa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadInitControls()
        Me.Text = AplikaciaData.NazovTabulky(EditUnitOfWork, GetType(tZalohyPravo), ObneDor.Fw.Data.eTypSlova.Jednotne)
    End Sub

    Sub LoadInitControls()
        Me.BDateEditDatum.Select()
    End Sub

    ''' <summary>
    ''' Exposes the base form's EditObject typed as tZalohyPravo, for the date prefill.
    ''' </summary>
    Public ReadOnly Property editPravo() As tZalohyPravo
        Get
            Return Me.EditObject
        End Get
    End Property

    Private Sub BGridLookUpEditXnoUkon_EditValueChanged_1(sender As Object, e As EventArgs)
        Me.BindingContext(EditCollection).EndCurrentEdit()
    End Sub
End Class
