' Loads or creates the record of the work report for the application's current year, then ties
' each of its row fields to a calculator edit on the form. BindVykazUNP101 first puts the record
' into the class field lPamPracUNP. It then passes that same object to BindXpoTextEdit once per
' row, so all 68 edits work on one shared object in the form's unit of work. The lookup must run
' before any binding call, because every call reads the field it fills.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Partial Public Class TlacakStatistiky
    Inherits TlacakEcoSun

#Region "vlastné premenné tejto triedy"
#End Region

#Region "Funkcie pre HelpEdity"

#End Region

#Region "Naviazanie na tučky ..."

    ''' <summary>
    ''' Works in two steps: find or build the record for the year, then bind the rows. The year
    ''' comes from Uow.AplikaciaData.ROT.AppRok.Rok, converted with ToInteger, so the form shows the
    ''' record for whatever year the application is set to.
    ''' </summary>
    Private Sub BindVykazUNP101()
        '--2018
        lPamPracUNP = Uow.FindObject(Of tPamPracUNP101)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", "Rok"), Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger()))
        ' String.Format builds the criteria text "Rok=?", and the year is passed as the parameter.
        ' For example, with the year set to 2018 the query looks for Rok equal to 2018. FindObject
        ' returns Nothing when no stored object matches, and that leads into this branch.
        If lPamPracUNP Is Nothing Then
            ' The new object is created in the same Uow as the lookup, so XPO stores it only when
            ' that unit of work is committed.
            lPamPracUNP = New tPamPracUNP101(Uow)
            ' Rok gets the same converted year used in the query, so a later lookup for that year
            ' can match this object once it is saved.
            lPamPracUNP.Rok = Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger()
        End If

        '------------------------
        '--- "VÝKAZ PRÁCE"    ---
        '------------------------

        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok01, "Riadok01")
        ' Each edit BCalcEditRiadokNN is paired with the property of the same number. The property
        ' name is passed as a string, so the compiler does not check that it matches a real
        ' property.
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok02, "Riadok02")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok03, "Riadok03")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok04, "Riadok04")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok05, "Riadok05")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok06, "Riadok06")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok07, "Riadok07")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok08, "Riadok08")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok09, "Riadok09")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok10, "Riadok10")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok11, "Riadok11")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok12, "Riadok12")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok13, "Riadok13")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok14, "Riadok14")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok15, "Riadok15")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok16, "Riadok16")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok17, "Riadok17")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok18, "Riadok18")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok19, "Riadok19")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok20, "Riadok20")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok21, "Riadok21")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok22, "Riadok22")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok23, "Riadok23")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok24, "Riadok24")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok25, "Riadok25")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok26, "Riadok26")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok27, "Riadok27")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok28, "Riadok28")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok29, "Riadok29")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok30, "Riadok30")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok31, "Riadok31")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok32, "Riadok32")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok33, "Riadok33")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok34, "Riadok34")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok35, "Riadok35")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok36, "Riadok36")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok37, "Riadok37")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok38, "Riadok38")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok39, "Riadok39")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok40, "Riadok40")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok41, "Riadok41")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok42, "Riadok42")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok43, "Riadok43")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok44, "Riadok44")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok45, "Riadok45")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok46, "Riadok46")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok47, "Riadok47")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok48, "Riadok48")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok49, "Riadok49")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok50, "Riadok50")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok51, "Riadok51")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok52, "Riadok52")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok53, "Riadok53")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok54, "Riadok54")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok55, "Riadok55")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok56, "Riadok56")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok57, "Riadok57")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok58, "Riadok58")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok59, "Riadok59")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok60, "Riadok60")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok61, "Riadok61")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok62, "Riadok62")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok63, "Riadok63")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok64, "Riadok64")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok65, "Riadok65")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok66, "Riadok66")
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok67, "Riadok67")
        ' Riadok68 is the last row bound. A new row on the form needs its own edit control and
        ' another call here with the matching property name.
        BindXpoTextEdit(lPamPracUNP, BCalcEditRiadok68, "Riadok68")

    End Sub

#End Region

End Class
End Namespace
