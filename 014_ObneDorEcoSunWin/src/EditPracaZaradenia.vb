' Edit form for a tPracaZaradenie: the parameterized constructor binds a text, a date and two
' lookup controls to its fields through base helpers.
Imports DevExpress.Xpo 
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Public Class EditPracaZaradenia  
    Inherits _frmEditDetail

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()
        ' Runs after InitializeComponent so the bound controls already exist.
        Me.InitProperties()
    End Sub

    Private Sub InitProperties()
        Me.BindXpoTextEdit(BTextEditPopis, NameOf(tPracaZaradenie.Popis))
        Me.BindXpoDateEdit(BDateEditDatum, NameOf(tPracaZaradenie.Datum))
        ' Both lookup collections use EditUnitOfWork, so picked objects come from the same session
        ' as the edited object.
        Me.BindXpoLookup(BLookUpTrieda, NameOf(tPracaTrieda.IDTriedy), New XPCollectionSun(Me.EditUnitOfWork, GetType(tPracaTrieda)), NameOf(tPracaZaradenie.Trieda) & "!", NameOf(tPracaTrieda.IDTriedy), NameOf(tPracaTrieda.Sadzba), NameOf(tPracaTrieda.Popis))
        Me.BindXpoLookup(BLookUpEditXnoPost, tDruhPrace.Fields.Nazov.PropertyName, New XPCollectionSun(Me.EditUnitOfWork, GetType(tDruhPrace)), NameOf(tPracaZaradenie.DruhPrace) & "!", tDruhPrace.Fields.Nazov.PropertyName, tDruhPrace.Fields.Popis.PropertyName)

        Me.InitPanels()
    End Sub
    ''' <summary>
    ''' Empty override, so InitProperties does no panel setup here.
    ''' </summary>
    Public Overrides Sub InitPanels()
    End Sub

    Private Sub EditHS_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
