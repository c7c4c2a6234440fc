' Prepares and checks tSuhrnnyVykaz records. NovyZaznam gives a record that has no start date its
' period, year, month, quarter, period type and output folder. These come from the current month
' when the table is empty, or otherwise continue directly after the record with the latest
' DatumDo. When no earlier folder exists, the folder is taken from the own organization's tax
' office in the application settings. The one registered rule creates that folder on disk when it
' is missing.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class tSuhrnnyVykazValidator
    Inherits ValidatorBase
    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaCestaNaUlozenieDanPrehl, Me)
    End Sub

    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Dim noveDanovePriznanie As tSuhrnnyVykaz = CType(BussinessObjekt, tSuhrnnyVykaz)
        ' The cast to AplikaciaDataEcosun and the chain down to DanovyUrad run for every new
        ' record, even when DatumOd is already set; only DanovyUrad itself may be Nothing.
        Dim sett As NastaveniaEcoSun = CType(noveDanovePriznanie.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia
        Dim du As tDanovyUrad = sett.Global.VlastnaOrganizacia.DanovyUrad

        ' The default Date marks a record that has not been filled in yet; records with a start
        ' date keep their values.
        If noveDanovePriznanie.DatumOd = Nothing Then

            Dim query As New DevExpress.Xpo.XPQuery(Of tSuhrnnyVykaz)(noveDanovePriznanie.Uow)
            ' Any number of records above zero selects the continuation branch; the sort order
            ' does not change the count.
            Dim pocet As Integer = (From vykaz In query Order By vykaz.DatumDo Descending).Count
            If pocet = 0 Then
                noveDanovePriznanie.DatumOd = New Date(Now.Year, Now.Month, 1)
                ' December rolls over to 1 January of the next year; subtracting one day then
                ' yields the last day of the current month, e.g. 1 December minus one day is 30
                ' November.
                If Now.Month = 12 Then
                    noveDanovePriznanie.DatumDo = New Date(Now.Year + 1, 1, 1)
                Else
                    noveDanovePriznanie.DatumDo = New Date(Now.Year, Now.Month + 1, 1)
                End If
                noveDanovePriznanie.DatumDo = noveDanovePriznanie.DatumDo.AddDays(-1)
                noveDanovePriznanie.Mesiac = noveDanovePriznanie.DatumOd.Month
                noveDanovePriznanie.Kvartal = 0
                noveDanovePriznanie.Rok = noveDanovePriznanie.DatumOd.Year
                noveDanovePriznanie.TypObdobia = eSuhrnnyPlatca.Mesačný

                If du IsNot Nothing Then
                    noveDanovePriznanie.CestaNaUlozenieDanPrehl = du.CestaNaUlozenieDanPrehl
                End If
            Else
                ' The new period starts the day after the latest DatumDo, e.g. a previous end of
                ' 30 June gives 1 July, and its year follows that date even across a year change.
                Dim posledneDanovePriznanie As tSuhrnnyVykaz = ((From priz In query Order By priz.DatumDo Descending).First)
                noveDanovePriznanie.DatumOd = posledneDanovePriznanie.DatumDo.AddDays(1)
                noveDanovePriznanie.Rok = noveDanovePriznanie.DatumOd.Year
                noveDanovePriznanie.TypObdobia = posledneDanovePriznanie.TypObdobia
                ' The previous record's folder wins when it is set; otherwise the tax office
                ' folder is used, and without a tax office the property keeps whatever it had.
                If posledneDanovePriznanie.CestaNaUlozenieDanPrehl = String.Empty Then
                    If du IsNot Nothing Then
                        noveDanovePriznanie.CestaNaUlozenieDanPrehl = du.CestaNaUlozenieDanPrehl
                    Else
                    End If
                Else
                    noveDanovePriznanie.CestaNaUlozenieDanPrehl = posledneDanovePriznanie.CestaNaUlozenieDanPrehl
                End If

                ' For a monthly type the end is start plus one month minus a day, e.g. 1 July to
                ' 31 July; quarterly only sets Mesiac to 0, and neither DatumDo nor Kvartal is
                ' computed here.
                If noveDanovePriznanie.TypObdobia = eSuhrnnyPlatca.Mesačný Then
                    noveDanovePriznanie.Mesiac = noveDanovePriznanie.DatumOd.Month
                    noveDanovePriznanie.Kvartal = 0
                    noveDanovePriznanie.DatumDo = noveDanovePriznanie.DatumOd.AddMonths(1).AddDays(-1)
                ElseIf noveDanovePriznanie.TypObdobia = eSuhrnnyPlatca.Kvartálny Then
                    noveDanovePriznanie.Mesiac = 0
                End If

            End If

        End If
        ' Delegates to the base in every case, so its result is the result of this method.
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    ''' <summary>
    ''' Rule on CestaNaUlozenieDanPrehl that never reports an error: result stays True and any
    ''' failure to create the folder is caught and ignored.
    ''' </summary>
    Public Class ValidaciaCestaNaUlozenieDanPrehl
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.PropertyName = "CestaNaUlozenieDanPrehl"
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            MyBase.NastavDefaultChybu()
            Dim result As Boolean = True
            Dim zazSuhZavod As tSuhrnnyVykaz = CType(BussinessObjekt, tSuhrnnyVykaz)
            ' Null or empty paths compare equal to String.Empty in VB and skip the check; a
            ' missing non-empty path is created.
            If zazSuhZavod.CestaNaUlozenieDanPrehl <> String.Empty Then
                If My.Computer.FileSystem.DirectoryExists(zazSuhZavod.CestaNaUlozenieDanPrehl) = False Then
                    Try
                        My.Computer.FileSystem.CreateDirectory(zazSuhZavod.CestaNaUlozenieDanPrehl)
                    Catch ex As Exception
                    End Try
                End If
            End If
            Return result
        End Function
    End Class

End Class
