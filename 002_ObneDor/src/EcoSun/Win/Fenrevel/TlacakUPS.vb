' Prints UPS labels for two tree nodes, distinguished by oTlacakTree.ParentIndex: 601 selects
' rptUPS with the etiketa layout key, and 602 selects rptUPSzoznam with the sumar key. Tlac runs
' the base print step first, then PripravMainKolekciu, and only after that PripravReport, which
' needs the collection that step creates. The collection is read through the Uow created in the
' parameterized constructor, so the parameterless constructor leaves it unset. ChcemPridatVlastne
' registers custom layouts under the same two keys that Tlac uses.
Option Explicit On
Option Strict On
Option Infer Off

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Fenrevel
Public Class TlacakUPS

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        ' This call is required by the designer.
        InitializeComponent()

        ' PripravMainKolekciu reads data through this unit of work.
        Uow = New UnitOfWorkEcoSun(Me.oAplikaciaWin.AplikaciaData)

    End Sub

    Public Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)
    End Sub

    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean

        Dim oparReportu As New ReportParObjEcoSun

        ' The layout comes from the tree item's own repx name, and the report type is added later
        ' per ParentIndex.
        oparReportu.RozlozenieReportu = oTlacakTree.NazovRepxVlastne

        oparReportu.ParamTagRep = Nothing

        If MyBase.Tlac(odkial, cotlacim) Then

            ' CInt passes the integer value of the eGroupNastavenieTlace member.
            PripravMainKolekciu(CInt(odkial))

            Select Case oTlacakTree.ParentIndex
                Case 601
                    oparReportu.typReportu = GetType(ObneDor.EcoSun.Win.Fenrevel.rptUPS)
                    PripravReport("RPT_FENREVEL_UPS_etiketa", oTlacakTree.NodeNazov, Nothing, Nothing, oparReportu, Nothing, False)
                Case 602
                    oparReportu.typReportu = GetType(ObneDor.EcoSun.Win.Fenrevel.rptUPSzoznam)
                    PripravReport("RPT_FENREVEL_UPS_sumar", oTlacakTree.NodeNazov, Nothing, Nothing, oparReportu, Nothing, False)
            End Select


        End If

        ' Returns True whatever the base step returned and for any ParentIndex, including values
        ' the Select does not handle.
        Return True

    End Function

    Public Overrides Sub ChcemPridatVlastne()

        ' A custom layout is added only when the tree item's TypStav is MaVlastne.
        If oTlacakTree.TypStav = eTypStav.MaVlastne Then

            Select Case oTlacakTree.ParentIndex
                Case 601
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_UPS_etiketa")
                Case 602
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_UPS_sumar")
            End Select

        End If

    End Sub

    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
        Dim lok As Boolean = True

        ' tlacim tlacakUPS z kolekcie tTlacakStitokUPS
        Select Case oTlacakTree.ParentIndex
            ' Both cases build the same collection over tTlacakStitokUPS; any other ParentIndex
            ' leaves TypCollection and MainCollection unchanged, and the method still returns
            ' True.
            Case 601
                TypCollection = GetType(tTlacakStitokUPS)
                MainCollection = New XPCollectionSunDisplay(Uow, GetType(tTlacakStitokUPS), False)
            Case 602
                TypCollection = GetType(tTlacakStitokUPS)
                MainCollection = New XPCollectionSunDisplay(Uow, GetType(tTlacakStitokUPS), False)
        End Select

        Return lok
    End Function

    Public Overrides Sub PoShowGroup()
		MyBase.PoShowGroup()

    End Sub


End Class
End Namespace
