' Edit form for one record: the constructor that takes edit parameters binds four editors to the
' edited object's fields, and on load the caption becomes the singular table name of the edited
' class.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Public Class editIneOdmenyCisPravo
    Inherits Fw.Win._frmEditDetail
    Public Sub New()
        MyBase.New()
        'Toto volanie je potrebne pre Windows Form Designer.
        InitializeComponent()
    End Sub
    Public Sub New(EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        'Toto volanie je potrebne pre Windows Form Designer.
        InitializeComponent()
        ' Binding runs only at run time; the parameterless constructor never binds.
        If Not Systemove.IsDesignMode Then InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditKod, "Kod")
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BTextEditPopis, "Popis")
        BindXpoTextEdit(BCalcEditNavrhHodnota, "NavrhHodnota")
    End Sub


    Private Sub frmEditAdresa_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        If Not Systemove.IsDesignMode Then
            ' Passes the edited object's class type, so the caption follows the actual record
            ' type.
            Me.Text = AplikaciaData.NazovTabulky(EditUnitOfWork, EditObject.ClassInfo.ClassType, eTypSlova.Jednotne)
        End If
    End Sub
    Public ReadOnly Property editPravo() As tIneOdmenyCisPravo
        Get
            ' CType throws if EditObject is another type.
            Return CType(EditObject, tIneOdmenyCisPravo)
        End Get
    End Property
    Dim lParentObject As tVycisleniePravo
End Class
