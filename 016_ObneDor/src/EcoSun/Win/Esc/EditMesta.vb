' Edit form that binds a text box to the MestoNazov field and a lookup over tStat records, only
' when constructed with EditDetailParametre.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win
Namespace EcoSun.Win.Esc
Public Class EditMesta
    ''' <summary>
    ''' Performs no binding, since InitProperties is not called here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditMesto, tMesto.Fields.MestoNazov.PropertyName)
        ' Lookup items come from EditUnitOfWork, showing the Skratka3 and Stat columns.
        BindXpoLookup(BLookUpEditXnoStat, tStat.Fields.Stat.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tStat)), "MestoStat!", New String() {tStat.Fields.Skratka3.PropertyName, tStat.Fields.Stat.PropertyName})
        InitPanels()

    End Sub

End Class
End Namespace
