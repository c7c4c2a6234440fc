' Partial part of an edit-detail form for a web shop record, giving typed read-only shortcuts to
' the base form's application data, window and edited object, plus two groups of layout items for
' order document types. The parameterized constructor builds the designer controls first, then
' calls InitProperties only outside design mode.
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Namespace EcoSun.Win.Fenrevel
Partial Public Class EditWebObchod
    Inherits ObneDor.Fw.Win._frmEditDetail

#Region "Vlastnosti (Properties)"
    Private ReadOnly Property ADE() As ObneDor.EcoSun.Data.AplikaciaDataEcosun
        Get
            Return AplikaciaData
        End Get
    End Property

    Private ReadOnly Property AWE() As AplikaciaWinEcoSun
        Get
            Return AplikaciaWin
        End Get
    End Property

    Private ReadOnly Property lec() As ObneDor.EcoSun.Data.tWebObchod
        Get
            ' Returns the base form's EditObject converted to tWebObchod.
            Return EditObject
        End Get
    End Property

    Private ReadOnly Property prvkyObjTypyDoklSk() As bLayoutControlItem()
        Get
            ' Builds a new array on every call, listing the three Sk layout items in a fixed
            ' order.
            Return New bLayoutControlItem() {layObjTypDoklSkParagon, layObjTypDoklSkPrevod, layObjTypDoklSkDobierka}
        End Get
    End Property

    Private ReadOnly Property prvkyObjTypyDoklEu() As bLayoutControlItem()
        Get
            Return New bLayoutControlItem() {layObjTypDoklEuOssCod, layObjTypDoklEuOssPrevod, layObjTypDoklEuNoVatCod, layObjTypDoklEuNoVatPrevod}
        End Get
    End Property
#End Region

#Region "Konstruktory"
    ''' <summary>
    ''' Constructs without parameters and never calls InitProperties.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lEDP As EditDetailParametre)
        MyBase.New(lEDP)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Systemove.IsDesignMode Then Return

        InitProperties()
    End Sub
#End Region

End Class
End Namespace
