Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Melvavel
Partial Public Class EditMelvavelSobas
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' This field is Private, unlike the other controls, so only code inside this class can reach
    ''' it.
    ''' </summary>
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox

    ''' <summary>
    ''' EditObject is converted implicitly to tMelvavelSobas, so an edit object of another type throws
    ''' InvalidCastException here, while Nothing passes through as Nothing.
    ''' </summary>
    Public ReadOnly Property EditObjectMelvavelSobas As tMelvavelSobas
        Get
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' This constructor never calls InitProperties, so a form built this way has its controls but
    ''' none of the setup the parameterized constructor adds.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The parameters go to the base form before any control exists, and InitProperties runs only
    ''' after InitializeComponent, so the controls are already created when it runs.
    ''' </summary>
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        InitProperties()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub
End Class
End Namespace
