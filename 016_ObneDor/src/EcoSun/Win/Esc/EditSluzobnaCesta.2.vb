' Edit form for a tPrikazSC record that exposes the edited object with its specific type and
' prepares the Odloz object and its file path before building the form.
Option Strict Off
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Esc
    Partial Public Class EditSluzobnaCesta

        Inherits ObneDor.Fw.Win._frmEditDetail

        Public ReadOnly Property EditObjectPrikaz As Data.tPrikazSC
            Get
                ' Throws InvalidCastException if EditObject holds another type, and returns
                ' Nothing when EditObject is Nothing.
                Return CType(EditObject, Data.tPrikazSC)
            End Get

        End Property


        Public Sub New()
            Odloz = New OdkladaciObjektEditEscSC()
            InitializeComponent()
        End Sub

        Public Sub New(ByVal EDP As EditDetailParametre)
            MyBase.New(EDP)

            Odloz = New OdkladaciObjektEditEscSC()
            ' Relies on MyBase.New(EDP) having already set EditObject, so this line must stay
            ' after the base constructor call.
            Me.SuborOdlozVtz = SpolocneFunkcieEsc.DajCestuOdlozSuboru(EditObject.oAplikaciaData)

            InitializeComponent()
            ' Runs after InitializeComponent, so the form's controls already exist here.
            InitProperties()
        End Sub

    End Class
End Namespace
