' Sets up a settings panel whose editors, when it loads at run time, are two-way bound to
' properties of the NastaveniaPuGlobal and NastaveniaGlobal settings objects. After binding, it
' passes the layout control to OznacGlobalnePrvky.
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Public Class parPuMajetok

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()

        ' Pridať všetky inicializácie po volaní InitializeComponent().

    End Sub

    ''' <summary>
    ''' Always returns True, so no bound value is checked here.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function
    Private Sub parPU_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Bindings are made only at run time, never in the designer.
        If Systemove.IsDesignMode = False Then
            ' Získanie aktuálnej Uow objektu Nastavenia

            Dim uow = CType(DirectCast(NastaveniaOasisGlobal, XpoEcoSun).Uow, UnitOfWorkEcoSun)

            With BCheckEditUctovanieMajetku
                ' Passing True turns on formatting, so values are converted between the editor and
                ' the property's type.
                .DataBindings.Add(
                    New Binding("EditValue", NastaveniaPuGlobal, "UctovanieMajetku", True))

            End With

            SetParams(BImageComboBoxEditZaokruhlenieUctOdpisov, NastaveniaPuGlobal, NameOf(NastaveniaPuGlobal.ZaokruhlenieUctovnychOdpisov), GetType(eMajetokZaokruhlovanie))

            ' This editor binds to NastaveniaGlobal rather than NastaveniaPuGlobal, and by a
            ' string name, so a renamed property fails only at run time.
            With BCheckEditMajetok
                .DataBindings.Add(
                    New Binding("EditValue", NastaveniaGlobal, "PuModulyMajetok", True))

            End With

            With BCalcEdit1
                .DataBindings.Add(
                    New Binding("EditValue", NastaveniaPuGlobal, NameOf(NastaveniaPuGlobal.ZostatokOd), True))

            End With

            With BCalcEdit2
                .DataBindings.Add(
                    New Binding("EditValue", NastaveniaPuGlobal, NameOf(NastaveniaPuGlobal.ZostatokDo), True))

            End With

            OznacGlobalnePrvky(BLayoutControl1)

        End If

    End Sub
End Class
