Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraLayout
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace Global.ObneDor.EcoSun.Win
Partial Public Class EditSaldoManual
    Inherits _frmEditDetail


    Public Sub New(ByVal lEDP As ObneDor.Fw.Win.EditDetailParametre, ByVal Doklad As iPolSaldo)
        MyBase.New(lEDP)
        ' This call is required by the designer.
        InitializeComponent()
        ' The document is assigned before Inicializuj runs, so initialisation already sees it and
        ' Zdroj resolves to it rather than to Saldo.Zdroj.
        DokladPol = Doklad

        Inicializuj()

        ' Only this constructor sets the saldo bar colour, and it does so after Inicializuj, so
        ' this value wins over any colour set during initialisation.
        BarBackgroundColor = EcoSun.Data.Konstanty.BackColorSaldo
    End Sub
    ''' <summary>
    ''' This constructor leaves DokladPol as Nothing, so Zdroj always falls back to the source of
    ''' the edited saldo.
    ''' </summary>
    Public Sub New(ByVal lEDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(lEDP)
        ' This call is required by the designer.
        InitializeComponent()

        Inicializuj()

    End Sub
    ''' <summary>
    ''' The document passed in takes precedence over the saldo's own source. Either one must be an
    ''' XPObjectObneDor, otherwise CType throws InvalidCastException. With no document, Saldo must
    ''' not be Nothing.
    ''' </summary>
    Public ReadOnly Property Zdroj As XPObjectObneDor
        Get
            If DokladPol IsNot Nothing Then
                Return CType(DokladPol, XPObjectObneDor)
            Else
                Return CType(Saldo.Zdroj, XPObjectObneDor)
            End If
        End Get
    End Property
    Public ReadOnly Property Saldo As tSaldo
        Get
            Return EditObject
        End Get
    End Property


End Class
End Namespace
