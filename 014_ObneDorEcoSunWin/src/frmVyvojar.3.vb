' Marks duplicate inspection records (tPrehliadka) when the user clicks the button. It finds
' unfinished records that share a device, inspection kind and due date. It leaves the first record
' of each such group unchanged and sets PopisPrehliadky to "Duplicita" on the rest. A splash
' screen shows progress, and all edits are saved in a single commit at the end.
Imports DevExpress.Xpo
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Utility.RawInput
Imports DevExpress.XtraEditors.Repository

Partial Public Class frmVyvojar
  Inherits bXtraFormEcoSun

  Implements iFiscalEcoSunForm

  Private Sub BSimpleButtonVymazDuplicityPrehliadok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVymazDuplicityPrehliadok.Click

    Dim pPocetKaret As Integer = 0
    Dim pPocetPrv As Integer = 0
    Dim pPrehliadky As List(Of tPrehliadka)
    Dim pIndex As Integer = 0
    Dim pMessageSplash As String = String.Empty

    Dim pUnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaDataEcoSun)

    Dim pQueryPrehliadky = New XPQuery(Of tPrehliadka)(pUnitOfWorkEcoSun)

    ' Groups by device, kind and due date, and keeps only keys that have more than one unfinished
    ' record with both references set.
    Dim pQueryPrehliadkyDuplicity = From p In pQueryPrehliadky
                                    Where (p.Zariadenie IsNot Nothing) AndAlso
                                          (p.DruhPrehliadky IsNot Nothing) AndAlso
                                          p.Dokoncene <> True
                                    Group By p.Zariadenie, p.DruhPrehliadky, p.Termin
                                    Into skupina = Group
                                    Where (skupina.Count > 1)
                                    Select Zariadenie, DruhPrehliadky, Termin

    ' Count() runs the grouping query to set the splash maximum, and the loop below runs it again.
    AplikaciaWin.SplashInit(pQueryPrehliadkyDuplicity.Count(), "Označovanie duplicitných prehliadok", "Prebieha označovanie duplicitných prehliadok ...", String.Empty, True, False)

    For Each dri In pQueryPrehliadkyDuplicity
      Dim pQueryPrehliadkyStejneTerminDriver = New XPQuery(Of tPrehliadka)(pUnitOfWorkEcoSun)
      ' Reloads every record with the group's key through the same unit of work, so changes to
      ' these objects are tracked.
      pPrehliadky = (From p1 In pQueryPrehliadkyStejneTerminDriver
                     Where (p1.Zariadenie.Oid = dri.Zariadenie.Oid) _
                       AndAlso (p1.DruhPrehliadky.Oid = dri.DruhPrehliadky.Oid) _
                       AndAlso (p1.Termin = dri.Termin)
                     Select p1).ToList

      pPocetKaret += pPrehliadky.Count

      pPocetPrv += 1

      ' The splash text is set only when the device has a DruhVtz value, so otherwise the previous
      ' group's text is shown again.
      If (dri.Zariadenie IsNot Nothing) Then
        If DataSpolFun.MaHodnotu(dri.Zariadenie.DruhVtz) Then
          pMessageSplash = String.Format("Zariadenie názov : {0}, {1} zariadenie má {2} prehliadok",
                                         dri.Zariadenie.Nazov,
                                         dri.Zariadenie.DruhVtz.ToString,
                                         CStr(pPrehliadky.Count))

        End If

      End If

      AplikaciaWin.SplashUpdate(pMessageSplash, String.Empty, pPocetPrv, False)

      pIndex = 0

      ' No ordering is applied, so the record kept is whichever the query returns first. In a
      ' group of three, the second and third are marked.
      For Each pPrehliadka In pPrehliadky
        If pIndex > 0 Then
          pPrehliadka.PopisPrehliadky = "Duplicita"
        End If
        pIndex = pIndex + 1
      Next

    Next

    AplikaciaWin.SplashClose(False)

    ' A commit happens only when at least one duplicate group was found.
    If pPocetKaret > 0 Then

      pUnitOfWorkEcoSun.CommitChanges()

      Info.Oznam(
                 $"V tPrehliadka bolo označených {pPocetKaret} duplicitných záznamov.",
                 $"Stĺpec: {NameOf(tPrehliadka.PopisPrehliadky)} = ""Duplicita"""
                )
    Else

      Info.Oznam("V tOrganizacia neboli nájdené žiadne duplicity IČO.")
    End If
  End Sub

  ''' <summary>
  ''' The handler is empty, so clicking this button does nothing.
  ''' </summary>
  Private Sub btnStromKarty_Click(sender As Object, e As EventArgs) Handles btnStromKarty.Click

  End Sub

End Class
