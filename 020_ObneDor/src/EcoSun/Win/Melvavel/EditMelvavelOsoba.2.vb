Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Melvavel

Namespace EcoSun.Win.Melvavel
Partial Public Class EditMelvavelOsoba
    Inherits ObneDor.Fw.Win._frmEditDetail

    Dim uznastartoval As Boolean = False
    Dim zoznamPolo As String = ""

    ''' <summary>
    ''' Typed view of the base EditObject. It returns Nothing when EditObject is Nothing and throws
    ''' InvalidCastException when EditObject holds an object of any type other than tMelvavelOsoba.
    ''' </summary>
    Public ReadOnly Property EditObjectMelvavelOsoba As tMelvavelOsoba
        Get
            Return CType(Me.EditObject, tMelvavelOsoba)
        End Get
    End Property

    ''' <summary>
    ''' This constructor only builds the controls. InitProperties is not called here, so anything it
    ''' sets stays unset on a form made this way.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        ' The caller's EditDetailParametre goes to the base form before any controls are created.
        MyBase.New(EDP)
        InitializeComponent()
        ' Runs after InitializeComponent, so the controls created there already exist when it is
        ' called.
        InitProperties()
    End Sub

End Class
End Namespace
