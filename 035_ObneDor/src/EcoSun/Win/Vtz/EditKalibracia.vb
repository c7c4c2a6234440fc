Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Vtz
    Partial Public Class EditKalibracia
        Inherits EditZariadenieBase

        ''' <summary>
        ''' This is a typed view of EditObject. DirectCast returns Nothing when EditObject is
        ''' Nothing, and throws InvalidCastException when it holds any other type.
        ''' </summary>
        Public ReadOnly Property EditObjectZariadenie() As tVtzZariadenieKalibracia
            Get
                Return DirectCast(EditObject, tVtzZariadenieKalibracia)
            End Get
        End Property

        ''' <summary>
        ''' This constructor does not call InitProperties and leaves oPomocnyObjekt unset.
        ''' </summary>
        Public Sub New()

            ' Toto volanie je vyžadované dizajnérom.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.

        End Sub

        Public Sub New(EDP As Fw.Win.EditDetailParametre)
            ' The base constructor must run first, before InitializeComponent creates the
            ' controls.
            MyBase.New(EDP)
            ' Toto volanie je vyžadované dizajnérom.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            If Not Systemove.IsDesignMode Then
                ' This is skipped in design mode, so the designer gets only the controls from
                ' InitializeComponent.
                InitProperties()
            End If
            ' This runs in design mode too. It throws if EditObject holds a type other than
            ' tVtzZariadenieKalibracia, and stays Nothing if EditObject is Nothing.
            oPomocnyObjekt = DirectCast(EditObject, tVtzZariadenieKalibracia)
        End Sub

    End Class
End Namespace
