' Run-time settings panel built on _parEcoSun that binds a check box to the SledovatHS setting of
' NastaveniaJuGlobal and never fails validation.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class parJU
    Inherits _parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        Me.InitializeComponent()
    End Sub
    ''' <summary>
    ''' Has no input checks, so the panel always reports valid.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parJu_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Binding runs only at run time, so the designer never touches the global settings.
        If Not Systemove.IsDesignMode Then

            Dim uowTmp As UnitOfWorkEcoSun = CType(NastaveniaOasisGlobal, XpoEcoSun).Uow
            Dim lXpViewTmp As XpViewSun
            Dim lLabelKodu() As String = New String() {"DruhPohybu", "NazovPohybu", "StlpecPohybu"}
            lXpViewTmp = DataSpolFun.GetView(Of tPohybCleneniePenaznyDennik)(uowTmp, Nothing, Nothing)

            ' With formatting enabled, EditValue is converted to and from the SledovatHS property
            ' type.
            BCheckEditSledovatHS.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaJuGlobal, "SledovatHS", True))

            OznacGlobalnePrvky(BLayoutControl1)

        End If
    End Sub
End Class
