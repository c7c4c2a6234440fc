' Prints one report type, rptZakazkaStavZapoziciek, in six variants chosen by
' oTlacakTree.ParentIndex 261 through 266; each variant differs only in its layout key. For node
' 261 the constructor presets the radio group to RadioVybranyAleboOznaceny. Tlac relies on
' PredTlac and never calls PripravMainKolekciu. ChcemPridatVlastne maps the same six indexes to
' the same keys, so a key renamed in one method must be renamed in the other.
Option Explicit On
Option Strict On
Option Infer Off

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class TlacakZakazkaStavZapoziciek

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        ' This call is required by the designer.
        InitializeComponent()

        ' Only node 261 gets this preset, and the other nodes keep whatever the designer set on
        ' the radio group.
        If oTlacakTree.ParentIndex = 261 Then
            Me.BRadioGroupBase.EditValue = eAkeZaznamyGridu.RadioVybranyAleboOznaceny
        End If

        ' Add any initialization after the InitializeComponent() call.
    End Sub

#Region "Methods"

    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean

        Dim oparReportu As New ReportParObjEcoSun

        oparReportu.RozlozenieReportu = oTlacakTree.NazovRepxVlastne

        oparReportu.ParamTagRep = Nothing
        ' The report type is set before the Select because all six variants share it.
        oparReportu.typReportu = GetType(ObneDor.EcoSun.Win.Fenrevel.rptZakazkaStavZapoziciek)

        ' If PredTlac fails, nothing is printed, yet the method still returns True.
        If PredTlac(odkial, cotlacim) Then

            Select Case oTlacakTree.ParentIndex

                Case 261
                    PripravReport("RPT_FENREVEL_ZakazkaZapozicka1NevratenyMaterial", oTlacakTree.NodeNazov, Nothing, Nothing, oparReportu, Nothing, False)

                Case 262
                    PripravReport("RPT_FENREVEL_ZakazkaZapozicka2NevratenyMaterial", oTlacakTree.NodeNazov, Nothing, Nothing, oparReportu, Nothing, False)

                Case 263
                    PripravReport("RPT_FENREVEL_ZakazkaZapozickaNevratenyMaterialPC3", oTlacakTree.NodeNazov, Nothing, Nothing, oparReportu, Nothing, False)

                Case 264
                    PripravReport("RPT_FENREVEL_ZakazkaZapozicka3NevratenyMaterial", oTlacakTree.NodeNazov, Nothing, Nothing, oparReportu, Nothing, False)

                Case 265
                    PripravReport("RPT_FENREVEL_ZakazkaZapozickaNevratenyMaterialSCenami3a4", oTlacakTree.NodeNazov, Nothing, Nothing, oparReportu, Nothing, False)

                Case 266
                    PripravReport("RPT_FENREVEL_ZakazkaZapozicka4NevratenyMaterial", oTlacakTree.NodeNazov, Nothing, Nothing, oparReportu, Nothing, False)

                ' False is returned only when PredTlac succeeded and the ParentIndex is not one of
                ' the six known nodes.
                Case Else
                    Return False

            End Select

        End If

        Return True

    End Function

    Public Overrides Sub ChcemPridatVlastne()

        ' Unlike the UPS handler, which checks for MaVlastne, this runs for any nonzero TypStav; a
        ' ParentIndex outside 261 to 266 adds nothing.
        If oTlacakTree.TypStav <> 0 Then

            Select Case oTlacakTree.ParentIndex
                ' Each index must map to the same key it uses in Tlac, otherwise a custom layout
                ' is registered under a name that printing never looks up.
                Case 261
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_ZakazkaZapozicka1NevratenyMaterial")

                Case 262
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_ZakazkaZapozicka2NevratenyMaterial")

                Case 263
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_ZakazkaZapozickaNevratenyMaterialPC3")

                Case 264
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_ZakazkaZapozicka3NevratenyMaterial")

                Case 265
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_ZakazkaZapozickaNevratenyMaterialSCenami3a4")

                Case 266
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_ZakazkaZapozicka4NevratenyMaterial")

            End Select

        End If

    End Sub

#End Region

End Class
End Namespace
