' Registers one upgrade rule that sets SposobImportu to eSposobImportu.IbaAktualizovat on every
' tImportXls record whose IbaAktualizovat flag is set, then commits. The XPQuery runs against a
' UnitOfWorkEcoSun that is opened for the call and disposed at the end of the Using block.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class KonverziaV2599
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

#Region "1. Zmena na enum"
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.KonverziaUpgrade
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' lUspech becomes True only after CommitChanges completes. An exception from the query
            ' or the commit leaves the method before the value is returned.
            Dim lUspech As Boolean = False
            Using lUnitOfWork As New UnitOfWorkEcoSun(oAplikaciaData)
                Dim lListImports = From i As tImportXls In New XPQuery(Of tImportXls)(lUnitOfWork) _
                                   Where i.IbaAktualizovat
                For Each lImport In lListImports
                    ' Records whose flag is False are not selected, so their SposobImportu stays
                    ' unchanged.
                    lImport.SposobImportu = eSposobImportu.IbaAktualizovat
                Next

                lUnitOfWork.CommitChanges()
                lUspech = True
            End Using
            Return lUspech
        End Function
    End Class
#End Region

End Class
