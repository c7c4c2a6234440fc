Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

' What GridSpravy sets on the messages panel before and after it fills it.
Partial Public Class uPanelGridSprava

    ''' <summary>True: the data source is the record's Spravy collection (XPCollection); False: a server-mode source.</summary>
    Public jeXpColl As Boolean
    ''' <summary>List only the messages to the current user not read yet.</summary>
    Public CistoNeprecitane As Boolean
    ''' <summary>Set by GridSpravy once the form is shown (the panel is being filled).</summary>
    Public EsteNaplnam As Boolean

    ''' <summary>
    ''' Applies the panel's filter to its data source: with CistoNeprecitane only the unread messages whose
    ''' recipient is the current user; otherwise no filter.
    ''' </summary>
    Public Sub NastavCriteriaPanelu()
        Dim pCriteria As CriteriaOperator = Nothing
        If CistoNeprecitane AndAlso oAplikaciaData IsNot Nothing AndAlso oAplikaciaData.AktualnyUzivatel IsNot Nothing Then
            pCriteria = CriteriaOperator.Parse("Precitane = False And Prijemca.Oid = ?", oAplikaciaData.AktualnyUzivatel.Oid)
        End If

        If TypeOf DataSource Is XPServerCollectionSourceSun Then
            CType(DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = pCriteria
        ElseIf TypeOf DataSource Is DevExpress.Xpo.XPBaseCollection Then
            CType(DataSource, DevExpress.Xpo.XPBaseCollection).Filter = pCriteria
        End If
    End Sub
End Class
