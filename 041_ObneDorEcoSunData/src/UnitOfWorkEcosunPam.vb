Imports DevExpress.Xpo

''' <summary>
''' Maps a payroll record type to the permission agenda whose description texts the multimode
''' screens show.
''' </summary>
Public Class UnitOfWorkEcosunPam
    Inherits UnitOfWorkEcoSun

    Public Sub New(lAplikaciaData As Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Sub New(layer As Fw.Data.IDataLayerSun, ParamArray disposeOnDisconnect As IDisposable())
        MyBase.New(layer, disposeOnDisconnect)
    End Sub

    ''' <summary>
    ''' Identifikuje do ktorej skupiny prec patri, tj. ci sa jedna o Pam, 
    ''' zakladne udaje, vyrocnu dan , mzdove alebo ciselniky....
    ''' </summary>
    ''' <param name="ObjDat">objekt z tabulky aktualne riadku</param>
    ''' <param name="TypDat">typ objekt ktory bol vytvoreny z tabulky vpravo</param>
    ''' <returns>retazec z agenda na ktorej je potrebne zobrazit data v multimodach</returns>
    ''' <remarks>bud Pam alebo Ciselnik, 
    ''' je rozsrieny od Fw vzhladom na databazu OBNEDOR Pam
    ''' je potrebne ma popisne texy vo FormDB prislusnemu multimodu 
    ''' Pamci.GetPopisMMPodlaTypu() </remarks>
    Public Overrides Function GetOpravneniaAgendaPodlaTypu(ObjDat As Fw.Data.XPObjectObneDor, TypDat As Type, ByRef lCriteria As DevExpress.Data.Filtering.CriteriaOperator, Optional xc As Fw.Data.IXpoCollectionSun = Nothing) As String
        ' The base result is not kept. Only what the base call writes into lCriteria, which is
        ' passed ByRef, carries over.
        MyBase.GetOpravneniaAgendaPodlaTypu(ObjDat, TypDat, lCriteria)

        'nizsie su zakladne kriteria PAM, 
        Dim rStr As String = String.Empty
        ' Branches are tested in order and the first match wins. A type listed in two branches
        ' always gets the agenda of the earlier one.
        If TypDat Is GetType(tPamPracovnyPomer) _
      Or TypDat Is GetType(tPamPracovnyPomerParametre) _
        Then
            rStr = "PracovnePomery"
        ElseIf TypDat Is GetType(tPamZrazky) Then
            rStr = "ZrazkyPAM"
        ElseIf TypDat Is GetType(tPamDochadzka) Or TypDat Is GetType(tPamDochVyhodnotenie) Then
            rStr = "DochadzkaPAM"
        ElseIf TypDat Is GetType(tPamFinPrispevokStrava) Then
            rStr = "PrispevkyNaStravuPAM"
        ElseIf TypDat Is GetType(tPamMzdyVypocet) Or TypDat Is GetType(tPamMzdyVypocetPolozky) Then
            rStr = "VypocitaneMzdy"
        ElseIf TypDat Is GetType(tPamNepritomnost) Then
            rStr = "NepritomnostPam"
        ElseIf TypDat Is GetType(tPamOdchylky) Then
            rStr = "OdchylkyPam"
        ElseIf TypDat Is GetType(tPamMzdove) Then
            rStr = "ZakladneMzdovePAM"
        ElseIf TypDat Is GetType(tPamRodina) Then
            rStr = "RodinniPrislusniciPAM"
        ElseIf TypDat Is GetType(tPamRocneZD) Or TypDat Is GetType(tPamRocneZDDeti) Or TypDat Is GetType(tPamRocneZDPrijmy) Then
            rStr = "RocneZuctovanieDanePAM"
        ElseIf TypDat Is GetType(tPamKmenParametre) Or TypDat Is GetType(tPamKmen) Or TypDat Is GetType(tKmenParametre) Or TypDat Is GetType(tKmen) Then
            rStr = "PesonalneUdajePAM"
        ElseIf TypDat Is GetType(tKmenParametre) OrElse TypDat Is GetType(tPamKmenParametre) OrElse TypDat Is GetType(tPamPracovnyPomerParametre) Then
            rStr = "CasoveParametrePAM"
        ElseIf TypDat Is GetType(tPamRegistracnyListFO) OrElse TypDat Is GetType(tPamOznamenieZP) Then
            rStr = "RlfoOznamenia"
            'nasledujuce su ciselniky  viacsubjektove ktore musia byt definovane
            ' formdb objektov
        ElseIf TypDat Is GetType(tPlanovacieKalendare) OrElse TypDat Is GetType(tPlanovaciKalendarDni) OrElse
            TypDat Is GetType(tBankovyUcet) Or
            TypDat Is GetType(tPamDanSadzba) Or TypDat Is GetType(tDDS) Or TypDat Is GetType(tPamDefinicieZauctovania) Or
            TypDat Is GetType(tSOLLATRA) Or TypDat Is GetType(tNarodnost) Or TypDat Is GetType(tOdborovyZvaz) Or
            TypDat Is GetType(tOrganizacia) Or TypDat Is GetType(tCisPracFunkciaPam) Or TypDat Is GetType(tRodinnyStav) Or
            TypDat Is GetType(tSocPoistovna) Or TypDat Is GetType(tZdravPoistovna) Or TypDat Is GetType(tDefiniciaMzdovaPolozka) _
        Then
            rStr = "CiselnikyPAM"
        End If

        ' This fallback runs only when no type matched. If ObjDat is present and its table is a
        ' code-list table, it gets the generic "Ciselniky" agenda.
        If String.IsNullOrEmpty(rStr) Then
            If ObjDat IsNot Nothing Then
                If ObneDor.Fw.Data.AplikaciaData.JeCiselnikovaTabulka(ObjDat.ClassInfo) = Fw.Data.TypTabulkyAttribute.Ciselnik.Ano Then
                    rStr = "Ciselniky"
                End If
            End If
        End If

        ' An empty string means no agenda was found. That includes every call where TypDat matched
        ' nothing and ObjDat is Nothing.
        Return rStr
    End Function

#Region "metody vyzadujuce override v SUNPamCi.UnitOfWorkEcosunPam"

    ''' <summary>
    ''' This clears only the application data reference and makes no call into the base class.
    ''' </summary>
    Public Sub Dispose()
        Me.AplikaciaData = Nothing
    End Sub

#End Region

End Class
