' Prints the RPT_FENREVEL_ExpedicnyList report for tree nodes whose parent index is EXPEDICIA.
' Tlac lets the base form run first, then prepares the main collection, then passes the report
' name and a parameter object to PripravReport. Unless JeToMojPanel is true, PripravMainKolekciu
' binds the collection to tExpediciaSarze through Uow.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class TlacakExpedicia

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Passes the parameters, tree item and application to the base form before the designer
    ''' controls are built.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, _
                    ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, _
                    ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()

    End Sub


    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        Dim lRepObj As New ReportParObjEcoSun
        lRepObj.idTlace = oTlacakTree.ParentIndex
        If MyBase.Tlac(odkial, cotlacim) = True Then
            If PripravMainKolekciu(odkial) = True Then
                Select Case oTlacakTree.ParentIndex
                    Case eCintorinCSV.EXPEDICIA
                        Me.PripravReport("RPT_FENREVEL_ExpedicnyList", "Expedícia", Nothing, Nothing, lRepObj, Nothing, True)
                End Select
            End If
        End If
        ' Returns True even when the base call fails or no report was prepared.
        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()
        ' Adds the custom report only for nodes in the Aktualny state.
        If oTlacakTree.TypStav = eTypStav.Aktualny Then
            Select Case oTlacakTree.ParentIndex
                Case eCintorinCSV.EXPEDICIA
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_ExpedicnyList")
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Every path sets lberem to True, so Tlac always goes on to the report step.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        Dim lberem As Boolean
        lberem = MyBase.PripravMainKolekciu(odkial)
        If lberem = True Then
            If Not MyBase.JeToMojPanel() Then
                Me.TypCollection = GetType(tExpediciaSarze)
                MyBase.MainCollection = New ObneDor.Fw.Data.XPCollectionSunDisplay(Uow, Me.TypCollection)
            Else
                lberem = True
            End If
        Else
            lberem = True
        End If
        Return lberem
    End Function

    Public Overrides Sub OznamPrazdneData()
        Info.Oznam("Nie je možné načítať dáta.")
    End Sub


End Class
End Namespace
