' Edit-detail form part that builds its controls and exposes the base edited object as
' tPamPracovnyPomer.
Namespace EcoSun.Win.Pam
Partial Public Class EditPracovnyPomer2
    Inherits ObneDor.Fw.Win._frmEditDetail

	Public Sub New()

		Me.InitializeComponent()

	End Sub

	Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)


		MyBase.New(EDP)

		Me.InitializeComponent()

		' In the designer, return before InitProperties so only the controls are built.
		If Fw.Base.Systemove.IsDesignMode Then Return

		Me.InitProperties()

	End Sub


    Public ReadOnly Property EditObjectPP() As Data.tPamPracovnyPomer
        Get
            Return CType(EditObject, Data.tPamPracovnyPomer)
        End Get
    End Property


End Class
End Namespace
