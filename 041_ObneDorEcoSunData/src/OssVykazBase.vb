''' <summary>
''' Recomputes the rows of an OSS report held in tOssVykaz. Vypocet recycles the existing rows
''' first. Then, only for the Riadne or Opravné states, it fills them through the overridable
''' NaplnRiadky, clears PotrebnyPrepocet and commits. The unit of work is the report's own Uow, so
''' that commit also saves the report's changes. Progress goes out through the Priebeh event.
''' </summary>
Public Class OssVykazBase
    Protected uow As UnitOfWorkEcoSun
    Protected AplikaciaDataEco As AplikaciaDataEcosun
    Protected Vykaz As tOssVykaz

    Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData, lVykaz As tOssVykaz)
        AplikaciaDataEco = lAplikaciaData
        Vykaz = lVykaz
        uow = lVykaz.Uow
    End Sub

    Public Sub Vypocet()
        RaiseEvent Priebeh("Nápočet OSS výkazu", "Inicializácia", "1", -1, Nothing, Nothing)

        ' Rows are recycled before the state check, so in any other state the method commits
        ' nothing.
        Vykaz.Riadky.Recykluj(Nothing)

        If Vykaz.StavOss = eOssVykazStav.Riadne Or Vykaz.StavOss = eOssVykazStav.Opravné Then
            NaplnRiadkyVykazu()
        End If

    End Sub

    Private Sub NaplnRiadkyVykazu()
        ' The row count taken after recycling is passed on as pocet, which ZobrazPriebeh shows as
        ' the total.
        Dim lPocetRiadokVykazu As Integer = Vykaz.Riadky.Count

        RaiseEvent Priebeh("Nápočet OSS výkazu", String.Empty, lPocetRiadokVykazu.ToString(), -10, Nothing, Nothing)
        NaplnRiadky(lPocetRiadokVykazu)
        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, Nothing, Nothing)

        ' The flag is cleared before CommitChanges so that it is saved in the same commit as the
        ' new rows.
        Vykaz.PotrebnyPrepocet = False
        uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' The base class fills nothing, so derived classes supply the rows.
    ''' </summary>
    Protected Overridable Sub NaplnRiadky(pocet As Integer)

    End Sub

    Protected Sub ZobrazPriebeh(pocet As Integer, i As Integer)
        ' For i = 3 and pocet = 10 this shows "Načítanie dokladov 3/10", with 3 as infoValue and
        ' Cancel set to True.
        RaiseEvent Priebeh(String.Format("Načítanie dokladov {0}/{1}", i, pocet), String.Empty, String.Empty, i, True, Nothing)
    End Sub

    Public Overridable Function GetCriteriaOssVykazRiadok(riadok As tOssVykazRiadok) As DevExpress.Data.Filtering.CriteriaOperator
        ' Returning Nothing means the base class supplies no criterion for a row.
        Return Nothing
    End Function


#Region "Udalost Priebeh"
    Public Event Priebeh(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, ByVal Cancel As Boolean, ByVal Progress2 As Boolean)
#End Region
End Class
