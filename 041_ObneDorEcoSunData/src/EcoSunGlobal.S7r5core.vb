Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

' Written from the callers (014 frmMDIEcoSunMain, GridUloha, uPanelGridUloha, TBGWNoveUlohySpravy; 019 ucGridSprava):
' the criteria of the signed-in user's unread tasks, messages and missed calls, and the counts the main window's
' background worker shows. Tasks: tUloha.Zodpovedny/Zadal/Precitane/Dokoncene (one read flag; a finished task
' turns unread for the one who gave it, as CrmCentrum lists them); messages: tSprava.Prijemca/Precitane/Datum;
' calls: tHovor.Typ/Precitane.
Partial Public Class EcoSunGlobal

    ''' <summary>
    ''' Criteria of the unread items of the kind for the signed-in user; lOd (when set) keeps only messages from
    ''' that time on (the messages not yet shown as an alert since the program started). Nothing = no restriction.
    ''' </summary>
    Public Shared Function VratCriteriaPrecitane(lTyp As EnumTypZobrazNeprecitane, lAplikaciaData As ObneDor.Fw.Data.AplikaciaData, Optional lOd As Date = Nothing) As CriteriaOperator
        Dim lUzivatel As Object = If(lAplikaciaData?.AktualnyUzivatel Is Nothing, Guid.Empty, lAplikaciaData.AktualnyUzivatel.Oid)
        Select Case lTyp
            Case EnumTypZobrazNeprecitane.Ulohy, EnumTypZobrazNeprecitane.UlohyPrec, EnumTypZobrazNeprecitane.Neprecitane, EnumTypZobrazNeprecitane.VsetkyNeprecitane
                ' New tasks given to me that I have not read.
                Return CriteriaOperator.Parse("[Zodpovedny.Oid] = ? AND [Precitane] = ? AND [Dokoncene] = ?", lUzivatel, False, False)
            Case EnumTypZobrazNeprecitane.UlohyDone, EnumTypZobrazNeprecitane.UlohyDokoncene
                ' Tasks I gave to someone else that are finished and not yet read by me.
                Return CriteriaOperator.Parse("[Zadal.Oid] = ? AND [Zodpovedny.Oid] <> ? AND [Dokoncene] = ? AND [Precitane] = ?", lUzivatel, lUzivatel, True, False)
            Case EnumTypZobrazNeprecitane.PrecitaneZadanim
                ' Tasks I gave to someone else that the responsible has not read yet.
                Return CriteriaOperator.Parse("[Zadal.Oid] = ? AND [Zodpovedny.Oid] <> ? AND [Dokoncene] = ? AND [Precitane] = ?", lUzivatel, lUzivatel, False, False)
            Case EnumTypZobrazNeprecitane.Spravy
                Return CriteriaOperator.Parse("[Prijemca.Oid] = ? AND [Precitane] = ?", lUzivatel, False)
            Case EnumTypZobrazNeprecitane.SpravyNezobrazene
                If lOd = Nothing Then Return CriteriaOperator.Parse("[Prijemca.Oid] = ? AND [Precitane] = ?", lUzivatel, False)
                Return CriteriaOperator.Parse("[Prijemca.Oid] = ? AND [Precitane] = ? AND [Datum] >= ?", lUzivatel, False, lOd)
            Case EnumTypZobrazNeprecitane.ZmeskaneHovory
                Return CriteriaOperator.Parse("[Typ] = ? AND [Precitane] = ?", eTypHovoru.Zmeškané, False)
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Fills the counts of the signed-in user's unread tasks, finished tasks, messages (all, not yet shown since
    ''' lSpustenie, system ones = without a sender) and missed calls.
    ''' </summary>
    Public Shared Sub VycitajUlohyASpravy(lAplikaciaData As AplikaciaDataEcosun, lUow As UnitOfWorkEcoSun, lOdpoved As UlohyOdpoved, lSpustenie As Date)
        lOdpoved.PocetNeprecitanychUloh = Pocet(Of tUloha)(lUow, VratCriteriaPrecitane(EnumTypZobrazNeprecitane.UlohyPrec, lAplikaciaData))
        lOdpoved.PocetNeprecitanychUlohDokoncenych = Pocet(Of tUloha)(lUow, VratCriteriaPrecitane(EnumTypZobrazNeprecitane.UlohyDone, lAplikaciaData))
        Dim lSpravy As CriteriaOperator = VratCriteriaPrecitane(EnumTypZobrazNeprecitane.Spravy, lAplikaciaData)
        lOdpoved.PocetNeprecitanychSprav = Pocet(Of tSprava)(lUow, lSpravy)
        lOdpoved.PocetNeprecitanychSpravNezobrazenych = Pocet(Of tSprava)(lUow, VratCriteriaPrecitane(EnumTypZobrazNeprecitane.SpravyNezobrazene, lAplikaciaData, lSpustenie))
        lOdpoved.PocetNeprecitanychSystemovychSprav = Pocet(Of tSprava)(lUow, CriteriaOperator.And(lSpravy, CriteriaOperator.Parse("[Odosielatel] Is Null")))
        lOdpoved.PocetZmeskanychHovorov = Pocet(Of tHovor)(lUow, VratCriteriaPrecitane(EnumTypZobrazNeprecitane.ZmeskaneHovory, lAplikaciaData))
    End Sub

    Private Shared Function Pocet(Of T)(lUow As UnitOfWorkEcoSun, lKriteria As CriteriaOperator) As Integer
        Using lZoznam As New XPCollection(Of T)(lUow, lKriteria)
            Return lZoznam.Count
        End Using
    End Function

End Class
