' Detail edit form for a tDmvVykazDetail record, built on the shared detail-editor base, whose
' parameterized constructor also initializes properties after the designer components.
Imports System.Data.SqlClient

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Pu
Partial Public Class EditDmvVykazDetail_2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public ReadOnly Property EditDetail() As tDmvVykazDetail
        Get
            ' Returns the base class's edit object, typed as the record this form edits.
            Return Me.EditObject
        End Get
    End Property

    Public Sub New()
        MyBase.New
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Runs only when edit parameters are supplied, and only after the controls exist.
        InitProperties()
    End Sub

End Class
End Namespace
