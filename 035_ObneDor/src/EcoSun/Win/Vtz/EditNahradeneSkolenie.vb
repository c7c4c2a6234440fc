' Binds this edit form's controls to a tNahradeniaSkoleni record: a lookup that lists
' tDruhSkolenia items by Nazov, and two check boxes.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz
Public Class EditNahradeneSkolenie
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only this constructor binds the controls; the parameterless one leaves them unbound.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Must follow InitializeComponent, which creates the controls being bound.
        InitProperties()
    End Sub
    
#Region " Init control bindings and properties "
    ''' <summary>
    ''' The lookup's choices load through EditUnitOfWork, the same unit of work the form edits with.
    ''' </summary>
    Private Sub InitProperties()
        ' find loopup mapping prvku textu na vybraneSkolenieXno
        BindXpoLookup(BLookUpEditXnoNahradeneSkolenie, _
            tDruhSkolenia.Fields.Nazov.PropertyName, _
            New XPCollectionSun(EditUnitOfWork, GetType(tDruhSkolenia)), _
            tNahradeniaSkoleni.Fields.NahradeneSkolenie.PropertyName & "!", _
            New String() {tDruhSkolenia.Fields.Nazov.PropertyName})
        
        ' A to iste pre checkeditboxy
        BindXpoCheckEdit(BCheckEditNahradzaDatPoslSkol, tNahradeniaSkoleni.Fields.NahradzaDatPoslSkol.PropertyName)
        BindXpoCheckEdit(BCheckEditNahradzaDatNaslSkol, tNahradeniaSkoleni.Fields.NahradzaDatNaslSkol.PropertyName)
    End Sub
#End Region


End Class
End Namespace
