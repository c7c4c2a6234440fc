Option Compare Text

Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EditPraca

    Inherits ObneDor.Fw.Win._frmEditDetail

    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            ' CType throws InvalidCastException if AplikaciaData is of another type, and returns
            ' Nothing when AplikaciaData is Nothing.
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' This constructor runs only InitializeComponent. InitProperties, zenrilio, oPomocnyObjekt and
    ''' the bar colour are all left untouched.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        'Inicializacia grafickych prvkov
        InitializeComponent()
        'Inicializácia vlastností formulára
        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If

        ' FormParam may be Nothing, so it is checked before PomParam is read.
        If EDP.FormParam IsNot Nothing Then
            ' Option Compare Text makes this match case-insensitive, so "zenrilio" and "ZENRILIO" both
            ' turn the mode on. zenrilio is set only here and only to True.
            If EDP.FormParam.PomParam = "ZENRILIO" Then
                zenrilio = True
            End If
        End If

        ' This runs after MyBase.New(EDP) and InitProperties, so it takes EditObject as it stands
        ' once both have run.
        oPomocnyObjekt = EditObject
        ' The bar colour is set last, after all initialization has run.
        Me.BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPraca
    End Sub

    Private ReadOnly Property EditObjectPraca As tPraca
        Get
            ' As with ADE, this throws if EditObject is not a tPraca and returns Nothing when
            ' EditObject is Nothing.
            Return CType(EditObject, tPraca)
        End Get
    End Property
End Class
