Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' EditPol's constructors, in none of its files: the item windows (EditPolVE/PE/PI/VI/CP/CD/ODPFV/OVPFD/PDFV/PDFD)
    ''' call MyBase.New(EDP) as the document windows do on EditDoklad; both build the designer's controls.
    ''' </summary>
    Partial Public Class EditPol
        Public Sub New()
            MyBase.New()
            InitializeComponent()
        End Sub

        Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
            MyBase.New(EDP)
            InitializeComponent()
        End Sub

        ''' <summary>The form's application data as EcoSun's (the SelneRix halves and the item windows read it so, as on 014's AplikaciaWinEcoSun).</summary>
        Public ReadOnly Property AplikaciaDataSelneRix As AplikaciaDataEcosun
            Get
                Return DirectCast(AplikaciaData, AplikaciaDataEcosun)
            End Get
        End Property
    End Class
End Namespace
