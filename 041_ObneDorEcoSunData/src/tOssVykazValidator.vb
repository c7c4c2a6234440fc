' Prepares and checks tOssVykaz records. When a new record arrives without a start date,
' NovyZaznam fills in its period dates, year, month, quarter, period type and output folder. It
' either uses the current calendar month or continues directly after the latest existing record.
' The folder falls back to the tax office of the application's own organization, which is read
' through the unit of work's settings. The one registered rule creates that folder on disk when it
' is missing.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class tOssVykazValidator
    Inherits ValidatorBase
    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaCestaNaUlozenieDanPrehl, Me)
    End Sub

    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Dim noveDanovePriznanie As tOssVykaz = CType(BussinessObjekt, tOssVykaz)
        ' Requires AplikaciaData to be an AplikaciaDataEcosun with VlastnaOrganizacia set,
        ' otherwise the cast or member access throws; this runs even for records that are left
        ' unchanged.
        Dim sett As NastaveniaEcoSun = CType(noveDanovePriznanie.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia
        Dim du As tDanovyUrad = sett.Global.VlastnaOrganizacia.DanovyUrad

        ' Only a record whose DatumOd is still the default Date gets defaults; one with a date
        ' already set goes straight to the base handling.
        If noveDanovePriznanie.DatumOd = Nothing Then

            Dim query As New DevExpress.Xpo.XPQuery(Of tOssVykaz)(noveDanovePriznanie.Uow)
            ' Counts every tOssVykaz visible to this unit of work; the ordering has no effect on
            ' the count and only decides between the two branches.
            Dim pocet As Integer = (From vykaz In query Order By vykaz.DatumDo Descending).Count
            If pocet = 0 Then
                noveDanovePriznanie.DatumOd = New Date(Now.Year, Now.Month, 1)
                ' Builds the first day of the next month, rolling over to January of the next year
                ' in December; subtracting a day then gives this month's end, e.g. 1 March minus
                ' one day is 28 or 29 February.
                If Now.Month = 12 Then
                    noveDanovePriznanie.DatumDo = New Date(Now.Year + 1, 1, 1)
                Else
                    noveDanovePriznanie.DatumDo = New Date(Now.Year, Now.Month + 1, 1)
                End If
                noveDanovePriznanie.DatumDo = noveDanovePriznanie.DatumDo.AddDays(-1)
                noveDanovePriznanie.Mesiac = noveDanovePriznanie.DatumOd.Month
                noveDanovePriznanie.Kvartal = 0
                noveDanovePriznanie.Rok = noveDanovePriznanie.DatumOd.Year
                noveDanovePriznanie.TypObdobia = eOssPlatca.Mesačný

                If du IsNot Nothing Then
                    noveDanovePriznanie.CestaNaUlozenieDanPrehl = du.CestaNaUlozenieDanPrehl
                End If
            Else
                ' Takes the record with the latest DatumDo; the new period starts the day after
                ' it, e.g. a previous end of 31 March gives DatumOd 1 April.
                Dim posledneDanovePriznanie As tOssVykaz = ((From priz In query Order By priz.DatumDo Descending).First)
                noveDanovePriznanie.DatumOd = posledneDanovePriznanie.DatumDo.AddDays(1)
                noveDanovePriznanie.Rok = noveDanovePriznanie.DatumOd.Year
                noveDanovePriznanie.TypObdobia = posledneDanovePriznanie.TypObdobia
                ' The folder is inherited from the previous record; the tax office folder is used
                ' only when that is empty, and with no tax office the property is left untouched.
                If posledneDanovePriznanie.CestaNaUlozenieDanPrehl = String.Empty Then
                    If du IsNot Nothing Then
                        noveDanovePriznanie.CestaNaUlozenieDanPrehl = du.CestaNaUlozenieDanPrehl
                    Else
                    End If
                Else
                    noveDanovePriznanie.CestaNaUlozenieDanPrehl = posledneDanovePriznanie.CestaNaUlozenieDanPrehl
                End If

                ' Monthly: the end date is start plus one month minus a day, e.g. 1 April gives 30
                ' April. Quarterly only clears Mesiac, leaving DatumDo and Kvartal unset; any
                ' other type changes nothing further.
                If noveDanovePriznanie.TypObdobia = eOssPlatca.Mesačný Then
                    noveDanovePriznanie.Mesiac = noveDanovePriznanie.DatumOd.Month
                    noveDanovePriznanie.Kvartal = 0
                    noveDanovePriznanie.DatumDo = noveDanovePriznanie.DatumOd.AddMonths(1).AddDays(-1)
                ElseIf noveDanovePriznanie.TypObdobia = eOssPlatca.Kvartálny Then
                    noveDanovePriznanie.Mesiac = 0
                End If

            End If

        End If
        ' The base handling runs in every case, after any defaults have been filled in.
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    ''' <summary>
    ''' Rule bound to CestaNaUlozenieDanPrehl; it always returns True, so a path that cannot be
    ''' created still passes, because the exception is swallowed.
    ''' </summary>
    Public Class ValidaciaCestaNaUlozenieDanPrehl
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.PropertyName = "CestaNaUlozenieDanPrehl"
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            MyBase.NastavDefaultChybu()
            Dim result As Boolean = True
            Dim zazDanPriz As tOssVykaz = CType(BussinessObjekt, tOssVykaz)
            ' In VB string comparison Nothing equals String.Empty, so both an empty and a null
            ' path skip the disk check; an existing folder is left as is.
            If zazDanPriz.CestaNaUlozenieDanPrehl <> String.Empty Then
                If My.Computer.FileSystem.DirectoryExists(zazDanPriz.CestaNaUlozenieDanPrehl) = False Then
                    Try
                        My.Computer.FileSystem.CreateDirectory(zazDanPriz.CestaNaUlozenieDanPrehl)
                    Catch ex As Exception
                    End Try
                End If
            End If
            Return result
        End Function
    End Class

End Class
