' Binds this form's editors to fields of a tDruhZariadeniaPHP record, with two lookups that take
' their choices from tCisVyrobca and tDruhHasiva collections loaded through the form's
' EditUnitOfWork.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class EditTypPHP

    ''' <summary>
    ''' Builds the controls only and sets up no bindings.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' initProperties must run after InitializeComponent, because the bindings refer to
        ' controls that only exist once it has run.
        Me.InitializeComponent()
        initProperties()
    End Sub

    Private Sub initProperties()

        Me.BindXpoGridLookup(Me.BGridLookUpEditXnoVyrobca, Data.tCisVyrobca.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(Me.EditUnitOfWork, GetType(Data.tCisVyrobca)), Data.tDruhZariadeniaPHP.Fields.VyrobcaPhp.PropertyName & "!", {Data.tCisVyrobca.Fields.Nazov.PropertyName}, 0)
        Me.BindXpoTextEdit(Me.BTextEditObjem, Data.tDruhZariadeniaPHP.Fields.VnutornyObjem.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditTlak, Data.tDruhZariadeniaPHP.Fields.SkusobnyTlak.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditPopisNadoby, Data.tDruhZariadeniaPHP.Fields.PopisNadoby.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditPopis, Data.tDruhZariadeniaPHP.Fields.Popis.PropertyName)
        Me.BindXpoLookup(Me.BLookUpEditXnoDruhHasiva, Data.tDruhHasiva.Fields.PopisDruhHasiva.PropertyName, New XPCollectionSun(Me.EditUnitOfWork, GetType(Data.tDruhHasiva)), Data.tDruhZariadeniaPHP.Fields.DruhHasiva.PropertyName & "!", {Data.tDruhHasiva.Fields.PopisDruhHasiva.PropertyName})
        Me.BindXpoTextEdit(Me.BTextEditHmotnosť, Data.tDruhZariadeniaPHP.Fields.Hmotnost.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditVyhotovenie, Data.tDruhZariadeniaPHP.Fields.Vyhotovenie.PropertyName)
    End Sub


End Class
End Namespace
