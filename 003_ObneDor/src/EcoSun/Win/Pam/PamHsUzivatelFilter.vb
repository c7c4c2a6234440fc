' Narrows DevExpress XPO filter criteria to records linked to the current user's HS setting.
' DajHsOid reads the user's tNastaveniaPamUzivatel row through the unit of work and returns the
' Oid of its HsUzivatel, or Nothing when any link in that chain is missing. Each builder turns the
' Oid into a condition on its own property path and joins it to the caller's criteria through
' Spoj. When no Oid is found, the input criteria pass through unchanged. NastavCriteriaPanelu
' writes the result into a grid panel's data source, which is either a server-mode source or an
' XPO collection.
Imports System.Runtime.CompilerServices
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Friend NotInheritable Class PamHsUzivatelFilter
    Private Sub New()
    End Sub

#Region "Filtracia HS"
    Friend Shared Function SpojSCriteriaPracovnehoPomeru(in_Uow As Fw.Data.UnitOfWorkSun,
            in_Criteria As CriteriaOperator) As CriteriaOperator
        Return SpojSCriteriaHs(in_Uow, in_Criteria, $"Parametre.{NameOf(tPamPracovnyPomerParametre.HS)}.{NameOf(Fw.Data.XPObjectBase.Oid)}")
    End Function

    ''' <summary>
    ''' in_PracovnyPomerProperty is put in front of the fixed path, so it must name a reference
    ''' whose target has Parametre.HS; for example, "PracPomer" yields
    ''' "PracPomer.Parametre.HS.Oid=?".
    ''' </summary>
    Friend Shared Function SpojSCriteriaObjektuPracovnehoPomeru(in_Uow As Fw.Data.UnitOfWorkSun, in_Criteria As CriteriaOperator, in_PracovnyPomerProperty As String) As CriteriaOperator
        Return SpojSCriteriaHs(in_Uow, in_Criteria, $"{in_PracovnyPomerProperty}.Parametre.{NameOf(tPamPracovnyPomerParametre.HS)}.{NameOf(Fw.Data.XPObjectBase.Oid)}")
    End Function

    Friend Shared Function SpojSCriteriaKmena(in_Uow As Fw.Data.UnitOfWorkSun, in_Criteria As CriteriaOperator) As CriteriaOperator
        Dim hsOid As Guid? = DajHsOid(in_Uow)
        If Not hsOid.HasValue Then
            Return in_Criteria
        End If

        Dim criteriaHs As CriteriaOperator = CriteriaOperator.Parse($"Parametre.{NameOf(tPamPracovnyPomerParametre.HS)}.{NameOf(Fw.Data.XPObjectBase.Oid)}=?", hsOid.Value)
        ' ContainsOperator keeps an item when at least one element of its PracovnePomery
        ' collection meets the HS condition.
        Dim contains As New ContainsOperator("PracovnePomery", criteriaHs)
        Return Spoj(in_Criteria, contains)
    End Function

    Friend Shared Function SpojSCriteriaDefiniciiOdchylok(in_Uow As EcoSun.Data.UnitOfWorkEcosunPam, in_Criteria As CriteriaOperator) As CriteriaOperator
        Dim hsOid As Guid? = DajHsOid(in_Uow)
        If Not hsOid.HasValue Then
            Return in_Criteria
        End If

        Dim xpqOdchylky As New DevExpress.Xpo.XPQuery(Of Data.tPamOdchylky)(in_Uow)

        ' The matching definitions are found indirectly. The query selects tPamOdchylky rows whose
        ' PracPomer has the user's HS, then collects the distinct non-null Odchylka Oids. This
        ' query runs against the data store on every call.
        Dim lstDefinicie As List(Of Guid) = (From lOdchylka In xpqOdchylky
                               Where lOdchylka.PracPomer.Parametre.HS.Oid = hsOid.Value _
                                     AndAlso lOdchylka.Odchylka IsNot Nothing
                               Select lOdchylka.Odchylka.Oid).Distinct.ToList
        Dim criteriaDefinicie As CriteriaOperator
        ' When nothing is found, an equality on Guid.Empty replaces an InOperator with an empty
        ' list, so a non-null condition still reaches Spoj and the HS filter is not skipped.
        If lstDefinicie.Count = 0 Then
            criteriaDefinicie = CriteriaOperator.Parse($"{NameOf(Fw.Data.XPObjectBase.Oid)}=?", Guid.Empty)
        Else
            criteriaDefinicie = New InOperator(NameOf(Fw.Data.XPObjectBase.Oid), lstDefinicie)
        End If

        Return Spoj(in_Criteria, criteriaDefinicie)

    End Function

    Friend Shared Sub NastavCriteriaPracovnehoPomeru(in_Panel As uPanelGrid)
        NastavCriteriaPanelu(in_Panel, False)
    End Sub

    Friend Shared Sub NastavCriteriaKmena(in_Panel As uPanelGrid)
        NastavCriteriaPanelu(in_Panel, True)
    End Sub

    Private Shared Sub NastavCriteriaPanelu(in_Panel As uPanelGrid, in_JeKmen As Boolean)
        ' If any part is missing, the method does nothing and the grid keeps its current filter.
        If in_Panel Is Nothing OrElse in_Panel.GridView Is Nothing OrElse in_Panel.GridView.DataSource Is Nothing OrElse in_Panel.Uow Is Nothing Then
            Return
        End If
        If in_Panel.Uow.AplikaciaData Is Nothing Then
            Return
        End If

        If TypeOf in_Panel.GridView.DataSource Is Fw.Data.XPServerCollectionSourceSun Then
            Dim source As Fw.Data.XPServerCollectionSourceSun = CType(in_Panel.GridView.DataSource, Fw.Data.XPServerCollectionSourceSun)
            ' The starting criteria come from FixCriteriaOdlozene, not from the current
            ' FixedFilterCriteria. The combined result then overwrites FixedFilterCriteria.
            Dim criteria As CriteriaOperator = source.FixCriteriaOdlozene
            If in_JeKmen Then
                source.FixedFilterCriteria = SpojSCriteriaKmena(in_Panel.Uow, criteria)
            Else
                source.FixedFilterCriteria = SpojSCriteriaPracovnehoPomeru(in_Panel.Uow, criteria)
            End If

        ElseIf TypeOf in_Panel.GridView.DataSource Is DevExpress.Xpo.XPBaseCollection Then
            Dim collection As DevExpress.Xpo.XPBaseCollection = CType(in_Panel.GridView.DataSource, DevExpress.Xpo.XPBaseCollection)
            If in_JeKmen Then
                ' Collection.Criteria is both the input and the target here. A repeated call does
                ' not add a second HS condition because of the text check in Spoj.
                collection.Criteria = SpojSCriteriaKmena(in_Panel.Uow, collection.Criteria)
            Else
                collection.Criteria = SpojSCriteriaPracovnehoPomeru(in_Panel.Uow, collection.Criteria)
            End If
        End If

    End Sub


    Private Shared Function SpojSCriteriaHs(in_Uow As Fw.Data.UnitOfWorkSun, in_Criteria As CriteriaOperator, in_CestaKHS As String) As CriteriaOperator
        Dim hsOid As Guid? = DajHsOid(in_Uow)
        If Not hsOid.HasValue Then
            Return in_Criteria
        End If

        ' The Oid is passed as a query parameter rather than written into the text, producing
        ' "path=?" with one operand.
        Dim critHs As CriteriaOperator = CriteriaOperator.Parse($"{in_CestaKHS}=?", hsOid.Value)
        Return Spoj(in_Criteria, critHs)

    End Function

    ''' <summary>
    ''' Returns Nothing at the first missing link: no unit of work, no application data, no current
    ''' user, no settings row, or no HsUzivatel. The settings row is looked up by Uzivatel.Oid equal
    ''' to the current user's Oid.
    ''' </summary>
    Private Shared Function DajHsOid(in_Uow As Fw.Data.UnitOfWorkSun) As Guid?
        If in_Uow Is Nothing OrElse in_Uow.AplikaciaData Is Nothing Then
            Return Nothing
        End If
        If in_Uow.AplikaciaData.AktualnyUzivatel Is Nothing Then
            Return Nothing
        End If

        Dim critUzivatel As CriteriaOperator = CriteriaOperator.Parse($"Uzivatel.{NameOf(Fw.Data.XPObjectBase.Oid)}=?", in_Uow.AplikaciaData.AktualnyUzivatel.Oid)
        Dim nastavenieUzivatela As EcoSun.Data.tNastaveniaPamUzivatel = in_Uow.FindObject(Of Data.tNastaveniaPamUzivatel)(critUzivatel)
        If nastavenieUzivatela Is Nothing OrElse nastavenieUzivatela.HsUzivatel Is Nothing Then
            Return Nothing
        End If

        Return nastavenieUzivatela.HsUzivatel.Oid

    End Function

    Private Shared Function Spoj(in_Criteria As CriteriaOperator, in_CriteriaHs As CriteriaOperator) As CriteriaOperator
        If in_CriteriaHs Is Nothing Then
            Return in_Criteria
        ElseIf in_Criteria Is Nothing Then
            Return in_CriteriaHs
        Else
            'ak obsahuje kriterium podmienku HS, nechcem ho pridavat
            If in_Criteria.ToString.Contains(in_CriteriaHs.ToString) Then
                Return in_Criteria
            Else
                Return GroupOperator.Combine(GroupOperatorType.And, in_Criteria, in_CriteriaHs)
            End If
        End If
    End Function
#End Region

End Class
End Namespace
