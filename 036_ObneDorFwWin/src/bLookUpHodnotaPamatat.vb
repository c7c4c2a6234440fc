' Saves and restores a DevExpress lookup editor's remembered selection through the editor's
' IHodnotaPamatat.Hodnoty store. HodnotaUloz writes the current selection as a key. HodnotaNacitaj
' and HodnotuNacitaj read that text back and turn it into a new EditValue. The read methods first
' inspect Properties.DataSource to find the persistent object type and the session and criteria to
' search with, then parse the text as a Guid Oid and look the object up. A value therefore only
' comes back if the object still exists and, unless NoCriteriaAutoHodnota is True, still passes
' the source's filter. HodnotaNacitaj handles only XPO collections, while HodnotuNacitaj also
' covers DataTable, arrays, XpViewSun and the LINQ sources.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class bLookUpHodnotaPamatat
  ''' <summary>
  ''' Metoda nacita z databazy podla ulozenej hodnoty v bLookUpHodnoty. Zvycajne sa pouziva v OnLoadNew metode 
  ''' </summary>
  ''' <param name="LookUp">Nazov control bLookUpEdit</param>
  ''' <param name="NoCriteriaAutoHodnota"></param>
  ''' <remarks></remarks>
  Public Shared Sub HodnotaNacitaj(ByVal LookUp As DevExpress.XtraEditors.LookUpEditBase, Optional ByVal NoCriteriaAutoHodnota As Boolean = False)
    Dim iBaseListString As String ' Obsah premennej Hodnota
    Dim iDataObjekt As IXpoCollectionSun
    Dim _objektType As Type

    ' A missing or non-XPO data source leaves EditValue unchanged.
    If LookUp.Properties.DataSource Is Nothing Then Exit Sub
    If Not TypeOf LookUp.Properties.DataSource Is IXpoCollectionSun Then Exit Sub
    iDataObjekt = LookUp.Properties.DataSource

    _objektType = GlobalData.GetCollectionObjectType(iDataObjekt)
    ' Only collections of XPObjectObneDor descendants are restored; any other object type leaves
    ' the lookup untouched.
    If _objektType.IsSubclassOf(GetType(XPObjectObneDor)) Then
      ' The editor is cast to IHodnotaPamatat, which throws if it does not implement it; an empty
      ' result or "-" means nothing was remembered, so the current value stays.
      iBaseListString = CType(LookUp, IHodnotaPamatat).Hodnoty.HodnotaNacitaj(LookUp.EditValue)
      If String.IsNullOrEmpty(iBaseListString) OrElse iBaseListString = "-" Then Exit Sub
      ' Guid.Parse throws a FormatException if the stored text is not a Guid, so XPO-backed
      ' lookups must have had an Oid stored.
      Dim iOid As Guid = Guid.Parse(iBaseListString)
      Dim iLookUpObj As Object
      ' Najdem objekt stringu
      If NoCriteriaAutoHodnota Then
        iLookUpObj = iDataObjekt.iSession.FindObject(_objektType, CriteriaOperator.Parse("Oid=?", iOid))
      Else
        ' ANDing the collection's own criteria keeps an object that has since dropped out of the
        ' lookup's filter from being restored; NoCriteriaAutoHodnota skips that check and accepts
        ' any object with the Oid.
        iLookUpObj = iDataObjekt.iSession.FindObject(_objektType, CriteriaOperator.And(iDataObjekt.iCriteria, CriteriaOperator.Parse("Oid=?", iOid)))
      End If
      ' A deleted or filtered-out object gives Nothing and EditValue stays as it was.
      If Not iLookUpObj Is Nothing Then LookUp.EditValue = iLookUpObj
    End If
  End Sub
  ''' <summary>
  ''' Metoda nacita z databazy podla ulozenej hodnoty v bLookUpHodnoty. Zvycajne sa pouziva v OnLoadNew metode 
  ''' </summary>
  ''' <param name="LookUp">Nazov control bLookUpEdit</param>
  ''' <param name="NoCriteriaAutoHodnota"></param>
  ''' <remarks></remarks>
  Public Shared Sub HodnotuNacitaj(ByVal LookUp As DevExpress.XtraEditors.LookUpEditBase, Optional ByVal NoCriteriaAutoHodnota As Boolean = False)
    Dim iBaseListString As String ' Obsah premennej Hodnota
    Dim iDataObject As Object = Nothing
    Dim _objektType As Type = Nothing

    If LookUp.Properties.DataSource Is Nothing Then Exit Sub
    ' Each branch records the source and, where it is known, the type FindObject will search; an
    ' Array source matches no branch and leaves both Nothing, because its value is used directly.
    If TypeOf LookUp.Properties.DataSource Is IXpoCollectionSun Then
      iDataObject = LookUp.Properties.DataSource
      _objektType = GlobalData.GetCollectionObjectType(iDataObject)
      ' Ak nie je objekt v kolekcii necitam hodnotu
      If Not _objektType.IsSubclassOf(GetType(XPObjectObneDor)) Then Exit Sub
    ElseIf TypeOf LookUp.Properties.DataSource Is DataTable Then
      iDataObject = LookUp.Properties.DataSource
      _objektType = Nothing
    ElseIf TypeOf LookUp.Properties.DataSource Is XpViewSun Then
      iDataObject = LookUp.Properties.DataSource
      _objektType = CType(iDataObject, XpViewSun).ObjectType
    ElseIf TypeOf LookUp.Properties.DataSource Is DevExpress.Data.Linq.LinqServerModeSource Then
      iDataObject = LookUp.Properties.DataSource
      _objektType = CType(LookUp.Properties.DataSource, LinqServerModeSourceSun).QueryHelper.Typ
    ElseIf TypeOf LookUp.Properties.DataSource Is LinqInstantFeedbackSourceSun Then
      iDataObject = LookUp.Properties.DataSource
      _objektType = CType(LookUp.Properties.DataSource, LinqInstantFeedbackSourceSun).QueryHelper.Typ
    End If

    iBaseListString = CType(LookUp, IHodnotaPamatat).Hodnoty.HodnotaNacitaj(LookUp.EditValue)
    If String.IsNullOrEmpty(iBaseListString) OrElse iBaseListString = "-" Then Exit Sub

    ' For a DataTable the stored string becomes EditValue unchanged, so the key column must match
    ' that text.
    If TypeOf LookUp.Properties.DataSource Is DataTable Then
      LookUp.EditValue = iBaseListString
    ElseIf TypeOf LookUp.Properties.DataSource Is Array Then
      ' Array items are treated as integers: CInt throws on non-numeric text, and each element is
      ' compared by late-bound equality without stopping early, e.g. stored "3" with items {1, 3,
      ' 5} gives EditValue 3.
      Dim iCislo As Integer = CInt(iBaseListString)
      For Each it In CType(LookUp.Properties.DataSource, Array)   '' primitivne hladanie
        If it = iCislo Then
          LookUp.EditValue = it
        End If
      Next
    Else
      Dim iOid As Guid = Guid.Parse(iBaseListString)
      Dim iLookUpObj As Object
      ' Najdem objekt stringu
      If TypeOf LookUp.Properties.DataSource Is IXpoCollectionSun Then
        If NoCriteriaAutoHodnota Then
          iLookUpObj = iDataObject.iSession.FindObject(_objektType, CriteriaOperator.Parse("Oid=?", iOid))
        Else
          iLookUpObj = iDataObject.iSession.FindObject(_objektType, CriteriaOperator.And(CType(iDataObject, IXpoCollectionSun).iCriteria, CriteriaOperator.Parse("Oid=?", iOid)))
        End If
        ' XPO collections take the found object itself as EditValue.
        If Not iLookUpObj Is Nothing Then LookUp.EditValue = iLookUpObj
      ElseIf TypeOf LookUp.Properties.DataSource Is XpViewSun Then
        If NoCriteriaAutoHodnota Then
          iLookUpObj = CType(iDataObject, XpViewSun).Session.FindObject(_objektType, CriteriaOperator.Parse("Oid=?", iOid))
        Else
          iLookUpObj = CType(iDataObject, XpViewSun).Session.FindObject(_objektType, CriteriaOperator.And(DirectCast(iDataObject, XpViewSun).Criteria, CriteriaOperator.Parse("Oid=?", iOid)))
        End If
        ' The session search only proves the Oid still exists and passes the view's Criteria;
        ' EditValue receives the Guid key, not the object.
        If Not iLookUpObj Is Nothing Then LookUp.EditValue = iOid
      ElseIf TypeOf LookUp.Properties.DataSource Is DevExpress.Data.Linq.LinqServerModeSource Then
        If NoCriteriaAutoHodnota Then
          iLookUpObj = CType(DirectCast(iDataObject, LinqServerModeSourceSun).QueryHelper.Uow, Session).FindObject(_objektType, CriteriaOperator.Parse("Oid=?", iOid))
        Else
          ' LINQ sources search the QueryHelper's Uow, cast to Session, with its WhereCriteria as
          ' the filter.
          iLookUpObj = CType(DirectCast(iDataObject, LinqServerModeSourceSun).QueryHelper.Uow, Session).FindObject(_objektType, CriteriaOperator.And(DirectCast(iDataObject, LinqServerModeSourceSun).QueryHelper.WhereCriteria, CriteriaOperator.Parse("Oid=?", iOid)))
        End If
        If Not iLookUpObj Is Nothing Then LookUp.EditValue = iOid
      ElseIf TypeOf LookUp.Properties.DataSource Is LinqInstantFeedbackSourceSun Then
        If NoCriteriaAutoHodnota Then
          iLookUpObj = CType(DirectCast(iDataObject, LinqInstantFeedbackSourceSun).QueryHelper.Uow, Session).FindObject(_objektType, CriteriaOperator.Parse("Oid=?", iOid))
        Else
          iLookUpObj = CType(DirectCast(iDataObject, LinqInstantFeedbackSourceSun).QueryHelper.Uow, Session).FindObject(_objektType, CriteriaOperator.And(DirectCast(iDataObject, LinqInstantFeedbackSourceSun).QueryHelper.WhereCriteria, CriteriaOperator.Parse("Oid=?", iOid)))
        End If
        If Not iLookUpObj Is Nothing Then LookUp.EditValue = iOid
      Else
        ' Any other data source receives the parsed Guid with no existence check.
        LookUp.EditValue = iOid
      End If
    End If
  End Sub
  ''' <summary>
  ''' Metoda berie z LookUp.EditValue hodnotu pola KeyMember a uklada do bLookUpHodnoty. Zvycajne sa pouziva pri ukladani dat vo svojom Save() navrhu
  ''' </summary>
  ''' <param name="LookUp">Nazov control bLookUpEdit</param>
  ''' <remarks></remarks>
  Public Shared Sub HodnotaUloz(ByVal LookUp As DevExpress.XtraEditors.LookUpEditBase)
    ' A cleared editor (Nothing or DBNull) writes nothing, so the previously stored value
    ' survives.
    If LookUp.EditValue Is Nothing Then Exit Sub
    If IsDBNull(LookUp.EditValue) Then Exit Sub
    ' Persistent objects are stored by Oid so the read methods can parse them back as a Guid;
    ' every other value goes to the store as it is.
    If TypeOf LookUp.EditValue Is XPObjectObneDor Then
      CType(LookUp, IHodnotaPamatat).Hodnoty.HodnotaUloz(CType(LookUp.EditValue, XPObjectObneDor).Oid)
    ElseIf TypeOf LookUp.EditValue Is Guid Then
      CType(LookUp, IHodnotaPamatat).Hodnoty.HodnotaUloz(LookUp.EditValue)
    ElseIf TypeOf LookUp.EditValue Is String Then
      CType(LookUp, IHodnotaPamatat).Hodnoty.HodnotaUloz(LookUp.EditValue)
    Else
      CType(LookUp, IHodnotaPamatat).Hodnoty.HodnotaUloz(LookUp.EditValue)
    End If
  End Sub
End Class
