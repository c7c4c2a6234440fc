' Defines a procedural conversion whose one rule clears PoUlozeniObjPrepocitatKarty on every
' tNastaveniaOasisGlobal record. InicializaciaPravidiel adds the rule only when the base call left
' Pravidla empty. Konvertuj loads the records through an XPCollectionSun inside a single unit of
' work, changes them in memory and then commits once.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.KonverzBase
Imports ObneDor.Fw.Data.eDruhKonverzie

Public Class KonverziaV3824
  Inherits KonverzBase

  Public Sub New(lAplikaciaData As AplikaciaData)
    MyBase.New(lAplikaciaData)
  End Sub

  ''' <summary>Prída konverzne pravidlá do zoznamu <see cref="Pravidla"/></summary>
  Public Overrides Sub InicializaciaPravidiel()
    MyBase.InicializaciaPravidiel()
    If Pravidla.Count = 0 Then
      PridajPravidlo(
          New KonverznePravidloZmena1(oAplikaciaData), Me)
    End If
  End Sub

#Region "Konvertory"


  Public Class KonverznePravidloZmena1
    Inherits KonverznePravidlo
    Public Sub New(lAplikaciaData As AplikaciaData)
      MyBase.New(lAplikaciaData)
      'typkonverzie - vytvorenie indexu, novátabuľka a pod.
      'Druh - procedurálna konverzia
      Druh = eDruhKonverzie.eProcedura
      Sprava = "Vypnutie prepočtu kariet po uložení objednávky neprebehlo."
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
    End Sub

    Public Overrides Function Konvertuj() As Boolean
      Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
        For Each nastaveniaOasisIter As tNastaveniaOasisGlobal In
          New XPCollectionSun(Of tNastaveniaOasisGlobal)(uow)
          nastaveniaOasisIter.PoUlozeniObjPrepocitatKarty = False
        Next
        ' One commit covers all records, and an exception inside the loop skips it.
        uow.CommitChanges()
      End Using
      ' True is returned whenever no exception escapes.
      Return True
    End Function

  End Class

#End Region

End Class
