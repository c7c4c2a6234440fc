Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Partial Public Class EditZariadenie
    Inherits _frmEditDetail

#Region "-----Kostruktor-----"
    ''' <summary>
    ''' Kostruktor formulara
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' This constructor is for runtime use. The parameterless one above never calls
    ''' InitProperties or sets the bar colour.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        ' VB requires the base constructor call first, so the base form gets the parameters
        ' before any designer control exists.
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        'Pre rychlejsie otvaranie formulara
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            ' It runs only after InitializeComponent, so designer controls exist when it runs.
            ' The designer never runs it.
            InitProperties()
        End If

        ' Add any initialization after the InitializeComponent() call.
        MyBase.BarBackgroundColor = Konstanty.BackColorZariadenie

    End Sub
#End Region

#Region "-----Deklaracie objektov-----"
#End Region

#Region "-----Deklaracie premennych-----"
    ''' <summary>
    ''' Date is a value type and cannot be Nothing. Any check for an unset warranty end must
    ''' compare with Date.MinValue.
    ''' </summary>
    Dim lZarukaKoniec As Date = Date.MinValue
#End Region

#Region "-----Elementy designera-----"
#End Region
End Class
