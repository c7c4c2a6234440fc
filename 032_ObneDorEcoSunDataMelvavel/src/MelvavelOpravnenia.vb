Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Public Class MelvavelOpravnenia

    ''' <summary>
    ''' This key identifies the permission, so checks must use this exact string.
    ''' </summary>
    Public Const OPR_CLEMCZ_Novy As String = "CLEMCZNOVY"

    ''' <summary>
    ''' Registers the MELVAVEL permission for entering new members with write access. Nothing is stored
    ''' until CommitChanges runs.
    ''' </summary>
    Public Shared Sub VytvorCiselnikOpravneni(ByVal lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        Dim uow As New UnitOfWorkEcoSun(lAplikaciaData)

        Call Opravnenie.VytvorTypOpravnenia(uow, eAplikaciaTyp.MELVAVEL, OPR_CLEMCZ_Novy, "Zadávanie nových clenov CZ", "Doklady", ePristup.Zapis)
        uow.CommitChanges()
    End Sub

End Class
