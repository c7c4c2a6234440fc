' Binds a combo box listing eTypZmeny values to Typ, and two editors to Cas and Kod.
Option Explicit On
Option Strict On
Imports ObneDor.EcoSun.Data
Namespace EcoSun.Win.Fenrevel
Public Class EditBjZmena

    Sub New()
        InitializeComponent()
        ' InitializeComponent runs first so that the controls bound in InitControls already exist.
        InitControls()
    End Sub

    Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitControls()
    End Sub

    Private Sub InitControls()
        BindImageComboBoxEditEnum(Me.BImageComboBoxEditTyp, GetType(eTypZmeny), "Typ", False)
        BindXpoTextEdit(Me.BCalcEditCas, "Cas")
        BindXpoTextEdit(Me.BTextEditKod, "Kod")
    End Sub

End Class
End Namespace
