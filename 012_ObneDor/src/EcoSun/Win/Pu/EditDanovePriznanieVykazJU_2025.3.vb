Imports ObneDor.Fw.Win

Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports System.Windows.Forms

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU_2025
    Inherits _frmEditDetail

    ''' <summary>
    ''' Typed view of EditObject for callers that need the tDanovePriznanieVykazJU members; it
    ''' returns whatever EditObject currently holds.
    ''' </summary>
    Public ReadOnly Property EditObjectDP As tDanovePriznanieVykazJU
        Get
            Return EditObject
        End Get
    End Property

#Region "Konstruktory"

    ''' <summary>
    ''' This constructor builds only the controls; it never calls InitProperties, so no edit
    ''' parameters are applied to the form.
    ''' </summary>
    Public Sub New()

        ' Toto volanie je vyžadované dizajnérom.
        dtObdobia = Nothing
        ' dtObdobia and napocet are reset before InitializeComponent, so any handler that runs
        ' while the controls are being built sees them in a known state.
        napocet = False
        InitializeComponent()

        ' Pridajte všetky inicializácie po volaní InitializeComponent().
    End Sub

    ''' <summary>
    ''' Runtime constructor. The base receives EDP first, then the controls are built, and
    ''' InitProperties runs last so it works on controls that already exist.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je vyžadované dizajnérom.
        dtObdobia = Nothing
        napocet = False
        InitializeComponent()

        ' Pridajte všetky inicializácie po volaní InitializeComponent().
        InitProperties()
    End Sub


#End Region
End Class
End Namespace
