' Edit form for a distance record between two cities: the kilometre text box and the from and to
' city lookups are bound to the edited object through the base class's binding helpers, then
' panels are initialised.
Imports DevExpress.XtraBars
Imports ObneDor.Fw
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win.Subory
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraLayout.Utils

Namespace EcoSun.Win.Esc
Public Class EditVzdialenosti
    Inherits _frmEditDetail

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Bindings are set only here, so a form built with the parameterless constructor has
        ' unbound editors.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        MyBase.BindXpoTextEdit(BTextEditVzdialenost, tVzdialenosti.Fields.VzdialenostKm.PropertyName)
        ' Each lookup gets its own city collection, loaded through EditUnitOfWork.
        MyBase.BindXpoLookup(BLookUpEditXnoMestoOD, tMesto.Fields.MestoNazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tMesto)), "VzdialenostMestoOd!", {"MestoNazov"})
        MyBase.BindXpoLookup(BLookUpEditXnoMestoDO, tMesto.Fields.MestoNazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tMesto)), "VzdialenostMestoDo!", {"MestoNazov"})
        InitPanels()
    End Sub

End Class
End Namespace
