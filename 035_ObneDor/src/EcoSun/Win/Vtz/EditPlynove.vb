' Edit form for a tVtzZariadeniePlynove object, built on EditZariadenieBase.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz
Partial Public Class EditPlynove
    Inherits EditZariadenieBase

    Public ReadOnly Property EditObjectZariadenie As tVtzZariadeniePlynove
        Get
            ' The base edit object is returned as tVtzZariadeniePlynove.
            Return Me.EditObject
        End Get
    End Property
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' InitProperties runs only at run time, never in the designer.
        If Not Systemove.IsDesignMode Then InitProperties()

        ' Assigned last, so it holds the edit object as it stands after initialization.
        oPomocnyObjekt = EditObject
    End Sub


End Class
End Namespace
