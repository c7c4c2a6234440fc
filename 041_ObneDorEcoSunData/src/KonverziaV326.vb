' Fills the ICDPH field of each tOrganizacia from GetRegCis when ICDPH is empty. The single
' registered rule's Konvertuj calls the shared PrepisRegCisNaICDPH. That method opens a unit of
' work of the configured TypUow type, walks all organizations and commits each changed one
' separately.
Imports ObneDor.Fw.Data

Public Class KonverziaV326
    Inherits KonverzBase


    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub


    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If (Me.Pravidla.Count = 0) Then
            PridajPravidlo(New KonverznePravidloZmena1(Me.oAplikaciaData), Me)
        End If

    End Sub

    Public Class KonverznePravidloZmena1 : Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Me.Druh = 0
            Me.Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim vysl As Boolean = False

            If (PrepisRegCisNaICDPH(oAplikaciaData) = True) Then vysl = True

            Return vysl
        End Function

        Public Shared Function PrepisRegCisNaICDPH(ByVal lAplikaciaData As AplikaciaData) As Boolean
            Dim vysl As Boolean = False
            Dim uow As UnitOfWorkEcoSun = Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, New Object() {lAplikaciaData})
            Dim org As New XPCollectionSun(Of tOrganizacia)(uow, True)
            For Each o As tOrganizacia In org
                ' Only organizations with a non-empty GetRegCis and an empty or null ICDPH are
                ' changed. An existing ICDPH is therefore never overwritten, and running the
                ' conversion again changes nothing more.
                If Not String.IsNullOrEmpty(o.GetRegCis) And String.IsNullOrEmpty(o.ICDPH) Then
                    o.ICDPH = o.GetRegCis
                    o.SaveAndCommit()
                End If
            Next
            Return vysl
        End Function

    End Class

End Class
