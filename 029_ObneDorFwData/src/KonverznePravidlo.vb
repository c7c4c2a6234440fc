' Serves as the base for table conversion rules, where derived classes override Validacia and
' Konvertuj, whose defaults return True. Its helpers convert a single column through
' SqlDataHelper, re-save every record of a table, or delete all records, each against the
' AplikaciaData given to the constructor.
Imports DevExpress.XtraEditors.DXErrorProvider

''' <exclude></exclude>
Public Class KonverznePravidlo

    Public Konvertor As KonverzBase
    Public KonvertorName As String
    Public Sprava As String
    Public TypChyby As ErrorType
    Public Druh As eDruhKonverzie
    Public oAplikaciaData As AplikaciaData
    Public StringOdpoved As String


#Region "New,validácia, konvertuj"

    Public Sub New(lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
        Druh = eDruhKonverzie.Žiadne
        Sprava = String.Format(My.Resources.Resources.Konverzia_tabuľky_neprebehla, KonvertorName)
        TypChyby = ErrorType.Critical
        ' Defaults the name to the runtime type name, so each derived rule reports its own class
        ' name.
        If String.IsNullOrEmpty(KonvertorName) Then KonvertorName = Me.GetType().Name
    End Sub

    Public Overridable Function Validacia() As Boolean
        Return True
    End Function

    Public Overridable Function Konvertuj() As Boolean
        Return True
    End Function

#End Region

    ''' <summary>
    ''' Differs from KonvertujPoleRocna only in passing False as the last argument to KonvertujPole.
    ''' Any text left in StringOdpoved turns into an exception.
    ''' </summary>
    Public Function KonvertujPoleNadrocna(TypTabulky As System.Type, Pole As String) As Boolean
        Dim bolo As Boolean = True
        Dim ldh As New SqlDataHelper(oAplikaciaData)
        If Not ldh.KonvertujPole(TypTabulky, Pole, StringOdpoved, False) Then bolo = False
        If Not String.IsNullOrEmpty(StringOdpoved) Then Throw New Exception($"{My.Resources.Resources.Problémy_pri_konverzii}{vbCrLf}{StringOdpoved}")
        ldh = Nothing
        Return bolo
    End Function

    Public Function KonvertujPoleRocna(TypTabulky As System.Type, Pole As String) As Boolean
        Dim bolo As Boolean = True
        Dim ldh As New SqlDataHelper(oAplikaciaData)
        If Not ldh.KonvertujPole(TypTabulky, Pole, StringOdpoved, True) Then bolo = False
        If Not String.IsNullOrEmpty(StringOdpoved) Then Throw New Exception($"{My.Resources.Resources.Problémy_pri_konverzii}{vbCrLf}{StringOdpoved}")
        ldh = Nothing
        Return bolo
    End Function

    Public Function KonvertujTabulku(TypTabulky As System.Type) As Boolean
        ' The unit-of-work type is configurable and is created with AplikaciaData as its single
        ' constructor argument.
        Using luoW = CType(Activator.CreateInstance(oAplikaciaData.SpolocneAppData.TypUow, {oAplikaciaData}), UnitOfWorkSun)
            Dim xpc As New XPCollectionSun(luoW, TypTabulky)
            Dim i As Integer = 0
            Dim lOk As Boolean = True

            ' Each record is saved with logging off and committed on its own, so records already
            ' committed stay saved if a later one fails.
            For Each xpo As XPObjectObneDor In xpc
                lOk = True
                i += 1
                If lOk Then
                    xpo.WriteLog = False
                    xpo.Save()
                    luoW.CommitChanges()
                End If
            Next

            xpc = Nothing
        End Using
        Return True
    End Function

    ''' <summary>
    ''' Deletes every row of the table through SqlDataHelper.DeleteAll inside a unit of work that is
    ''' disposed on exit.
    ''' </summary>
    Public Function VymazVsetkyZaznamy(TableType As System.Type) As Boolean
        Using lUow = CType(Activator.CreateInstance(oAplikaciaData.SpolocneAppData.TypUow, {oAplikaciaData}), UnitOfWorkSun)
            SqlDataHelper.DeleteAll(TableType, lUow)
        End Using
    End Function

End Class
