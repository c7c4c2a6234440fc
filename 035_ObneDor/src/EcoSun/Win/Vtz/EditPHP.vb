' Edits a tVtzZariadeniePHP device on top of EditZariadenieBase. The constructor that takes
' EditDetailParametre builds the layout, runs InitProperties only outside design mode, and then
' fills oPomocnyObjekt.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors.Repository

Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz
Partial Public Class EditPHP
	Inherits EditZariadenieBase

    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox

	''' <summary>
	''' Returns the base EditObject converted to tVtzZariadeniePHP.
	''' </summary>
	Public ReadOnly Property EditObjectZariadenie() As tVtzZariadeniePHP
		Get
			Return EditObject
		End Get
	End Property

	''' <summary>
	''' Konstruktor
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId:="mySIE")> _
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	''' <summary>
	''' Konstruktor
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804:RemoveUnusedLocals", MessageId:="PracovnaInstancia")> _
	Public Sub New(ByVal EDP As EditDetailParametre)
		MyBase.New(EDP)

		InitializeComponent()

		'kvoli navrharu
		If Not Systemove.IsDesignMode Then InitProperties()
        ' Runs after the InitProperties check, so it is set in design mode as well.
        oPomocnyObjekt = EditObject
    End Sub
End Class
End Namespace
