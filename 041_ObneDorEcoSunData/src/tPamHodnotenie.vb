' Stores an evaluation tied to an employment record, holding validity dates, years of practice, a
' note and owned factor items whose points add up to a total. When the evaluation is saved,
' OnSaving calls SynchronizujOdmenovanie. That method sums the factor points, picks the single pay
' category whose point range contains the sum, and creates or updates the remuneration record
' linked to this evaluation. Problems come back as a message string instead of an exception.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class tPamHodnotenie
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared Type slots that the NonPersistent attribute keeps out of the database mapping.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

#Region "Perzistentne vlastnosti objektu"

    '********************************** TABUKLA: tPamHodnotenie **********************************

    <ShowInGrid(InGrid.Standard)>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamHodnotenie), "EcoSunDataRes", "PlatiOd", "Platí OD")>
    Public Property PlatiOd As Date

    <ShowInGrid(InGrid.Standard)>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamHodnotenie), "EcoSunDataRes", "PlatiDo", "Platí DO")>
    Public Property PlatiDo As Date

    <ShowInGrid(InGrid.Standard)>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamHodnotenie), "EcoSunDataRes", "PraxRoky", "Prax roky")>
    Public Property PraxRoky As Integer

    <ShowInGrid(InGrid.Standard)>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamHodnotenie), "EcoSunDataRes", "Poznamka", "Poznámka")>
    <Size(200)>
    Public Property Poznamka As String

    ''' <summary>
    ''' XPO evaluates this criteria by summing Hodnotenie.Body over factor objects whose
    ''' PamHodnotenie is this object. IsNull turns an empty set into 0, so CDec never gets null. For
    ''' example, factors worth 3 and 5 give 8.
    ''' </summary>
    <PersistentAlias("IsNull([<tPamHodnotenieFaktory>][^.Oid = PamHodnotenie].Sum(Hodnotenie.Body), 0)")>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamHodnotenie), "EcoSunDataRes", "BodyCelkom", "Body celkom")>
    Public ReadOnly Property BodyCelkom As Decimal
        Get
            Return CDec(EvaluateAlias("BodyCelkom"))
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property

#End Region

#Region "Referencne vlastnosti objektu"

    <Association("PracovnyPomer-Hodnotenie", GetType(tPamPracovnyPomer))>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamHodnotenie), "EcoSunDataRes", "PracovnyPomer", "Pracovný pomer")>
    Public Property PracovnyPomer As tPamPracovnyPomer

    ''' <summary>
    ''' Aggregated makes the factor items owned by this evaluation, so they are deleted along with
    ''' it.
    ''' </summary>
    <Association("PamHodnotenie-HodnotenieFaktory", GetType(tPamHodnotenieFaktory)), Aggregated>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tPamHodnotenie), "EcoSunDataRes", "Faktory", "Hodnotenie")>
    Public ReadOnly Property Faktory As XPCollectionSun
        Get
            Return CType(GetCollection("Faktory"), XPCollectionSun)
        End Get
    End Property

#End Region

#Region "Dalsie metody Save Load Create a pod"

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Sem pridat, aby sa aktualizovala dalsie zavislosti, reference a listy....
    ''' </summary>
    Protected Overrides Sub OnSaving()
        MyBase.OnSaving()
        ' Skipped while application logic is switched off or the object is being deleted, so no
        ' remuneration record is created or changed in those cases.
        If AplikacnaLogikaVypnuta OrElse IsDeleted Then Exit Sub
        Dim msg As String = String.Empty
        SynchronizujOdmenovanie(Me, Uow, msg)
        ' The message is only shown if a callback is set, and the save goes ahead either way.
        If Not String.IsNullOrEmpty(msg) Then FuncZobrazVyskakovacieOknoZDat?.Invoke(False, msg)
    End Sub


    ''' <summary>
    ''' Aktualizuje výplatu zamestnanca na základe polí v hodnotení a platovej kategórii
    ''' </summary>
    ''' <param name="hodnotenie">Hodnotenie</param>
    ''' <param name="uow">Entitný kontajner</param>
    ''' <param name="JeChyba">Prípadná chyba vychádzajúca z vyplňovania hodnotenia</param>
    Public Shared Sub SynchronizujOdmenovanie(hodnotenie As tPamHodnotenie, uow As UnitOfWorkEcoSun, ByRef JeChyba As String)

        If hodnotenie.PracovnyPomer Is Nothing Then
            JeChyba = "Hodnotenie nemá zadaný pracovný pomer."
            Exit Sub
        End If

        ' Summed in memory from the collection, so factor changes that are not yet committed are
        ' counted. Factors without a Hodnotenie are ignored.
        Dim bodyCelkom As Decimal = hodnotenie.Faktory.Cast(Of tPamHodnotenieFaktory)().Where(Function(f) f.Hodnotenie IsNot Nothing).Sum(Function(f) f.Hodnotenie.Body)

        ' Loads all categories and filters them with inclusive bounds. A total of 10 matches both
        ' 0–10 and 10–20, so the check below rejects it.
        Dim platoveKategorie = New XPQuery(Of tPamPlatovaKategoria)(uow).ToList.Where(Function(k) bodyCelkom >= k.BodySpoluOD AndAlso bodyCelkom <= k.BodySpoluDO).ToList

        If platoveKategorie.Count <> 1 Then
            JeChyba = $"Pre počet bodov {bodyCelkom} nebola nájdená práve jedna platová kategória."
            Exit Sub
        End If

        ' Reusing the record linked through ZdrojHodnotenie means repeated saves update one
        ' remuneration record instead of adding new ones.
        Dim odmena As tPamOdmenovanie = (From o As tPamOdmenovanie In New XPQuery(Of tPamOdmenovanie)(uow) Where o.ZdrojHodnotenie IsNot Nothing AndAlso o.ZdrojHodnotenie.Oid = hodnotenie.Oid).FirstOrDefault
        If odmena Is Nothing Then odmena = New tPamOdmenovanie(uow) With {
            .ZdrojHodnotenie = hodnotenie
        }
        ' Every field is overwritten on each save, so manual edits to the linked record are lost.
        With odmena
            .PracovnyPomer = hodnotenie.PracovnyPomer
            .PlatiOd = hodnotenie.PlatiOd
            .PlatiDo = hodnotenie.PlatiDo
            .Body = bodyCelkom
            .PraxZamestnanca = hodnotenie.PraxRoky
            .PlatovaKategoria = platoveKategorie.Single
        End With
    End Sub
#End Region

End Class
