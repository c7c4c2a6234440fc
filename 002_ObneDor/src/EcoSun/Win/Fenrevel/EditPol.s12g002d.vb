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
    End Class
End Namespace
