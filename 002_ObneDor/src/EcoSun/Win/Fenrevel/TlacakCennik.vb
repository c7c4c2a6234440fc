' Prepares price-list printing. The print click first runs the base check, then builds the main
' collection, then picks the report by the tree node's ParentIndex: 461 gives rptCennik and 462
' gives rptCennikTS. ChcemPridatVlastne registers the same two report names as custom items, but
' only while the node is in record-edit state. Tlac calls PripravMainKolekciu before choosing the
' report, so the collection it sets is already in place when PripravReport runs.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class TlacakCennik
    Inherits TlacakEcoSun

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Spustí sa pri kliknutí na tlač.
    ''' </summary>
    ''' <returns>Of report</returns>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        If MyBase.Tlac(odkial, cotlacim) Then
            If PripravMainKolekciu(odkial) Then
                Select Case oTlacakTree.ParentIndex
                    Case 461 ' Cenník
                        PripravReport("rptCennik", Me.oTlacakTree.NodeNazov)
                    Case 462 ' Cenník ŠT
                        PripravReport("rptCennikTS", Me.oTlacakTree.NodeNazov)
                End Select
            End If
        End If
        ' True is returned whatever the base check or the collection step gave. A node index other
        ' than 461 or 462 prepares no report at all.
        Return True
    End Function

    ''' <summary>
    ''' Pridá do systému reportov položky na doplnenie aktuálneho reportu - vlastnosti reportu, vlastné reporty pre skupinu zostáv
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()

        If Me.oTlacakTree.TypStav = eTypStav.UpravaZaznamu Then
            Select Case oTlacakTree.ParentIndex
                Case 461 ' Cenník
                    PridajVlastne(Me.oTlacakTree, "rptCennik")
                Case 462 ' Cenník ŠT
                    PridajVlastne(Me.oTlacakTree, "rptCennikTS")
            End Select
        End If

    End Sub

    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
        Dim lNastavene As Boolean = MyBase.PripravMainKolekciu(odkial)
        If lNastavene Then
            If JeToMojPanel() Then
                Select Case oTlacakTree.ParentIndex
                    Case 461 ' Cenník
                        ' Only index 461 binds a tCennik collection on the current unit of work;
                        ' for 462 nothing is set here.
                        Me.TypCollection = GetType(tCennik)
                        Me.MainCollection = New XPCollectionSunDisplay(Me.Uow, Me.TypCollection)
                End Select
                lNastavene = True
            End If
        Else
            ' A false base result is turned into True here, so Tlac still goes on to
            ' PripravReport.
            lNastavene = True
        End If
        Return lNastavene
    End Function

End Class
End Namespace
