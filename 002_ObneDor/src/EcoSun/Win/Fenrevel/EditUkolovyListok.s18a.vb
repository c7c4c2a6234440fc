' s18a: written from InitializeComponent (EditUkolovyListok.2.Designer.vb), which builds the block of the Husler
' installation under its older name: the four controls are the Velvorix block that the fields declare and that the
' window binds (tUkolovyListok.MinutyVelvorix, CenaVelvorix, MnozstvoVelvorix); each name reads and sets that field.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Partial Public Class EditUkolovyListok
        Friend Property BGroupControlHusler As bGroupControl
            Get
                Return BGroupControlVelvorix
            End Get
            Set(value As bGroupControl)
                BGroupControlVelvorix = value
            End Set
        End Property

        Friend Property BCalcEditCenaHusler As bCalcEdit
            Get
                Return BCalcEditCenaVelvorix
            End Get
            Set(value As bCalcEdit)
                BCalcEditCenaVelvorix = value
            End Set
        End Property

        Friend Property BCalcEditMinutyHusler As bCalcEdit
            Get
                Return BCalcEditMinutyVelvorix
            End Get
            Set(value As bCalcEdit)
                BCalcEditMinutyVelvorix = value
            End Set
        End Property

        Friend Property CalcEditMnozstvoHusler As bCalcEdit
            Get
                Return CalcEditMnozstvoVelvorix
            End Get
            Set(value As bCalcEdit)
                CalcEditMnozstvoVelvorix = value
            End Set
        End Property
    End Class
End Namespace
