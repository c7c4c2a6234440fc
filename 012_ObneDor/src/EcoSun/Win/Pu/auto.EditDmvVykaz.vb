' Edit form for a tDmvVykaz record that exposes the edited object as that type and the own
' organization from global settings; only the constructor taking edit parameters runs
' InitProperties.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class EditDmvVykaz
    Inherits ObneDor.Fw.Win._frmEditDetail

    Dim napocet As Boolean = False

    Public ReadOnly Property lAktualnyZamestnavatel() As tOrganizacia
        Get
            ' CType throws InvalidCastException if AplikaciaData is not an AplikaciaDataEcosun.
            Return CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
        End Get
    End Property

    Public ReadOnly Property EditObjectVykaz() As tDmvVykaz
        Get
            ' CType fails if EditObject holds another type; Nothing passes through as Nothing.
            Return CType(EditObject, tDmvVykaz)
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub
End Class
End Namespace
