' Defines a persistent template record that states which device kind, electrical type, device
' type, measurement kind, inspection kind, report category and report type a generated document
' applies to, together with a file path. The single shared function builds such a template from an
' existing inspection. It opens its own unit of work on the inspection's application data, copies
' enum values directly and reloads each referenced lookup record by Oid inside that new unit, then
' commits and returns only the new key. A caller that needs the template object must therefore
' load it by that Guid into its own session. All setters go through SetPropertyValue, so the
' owning unit of work tracks each change.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Data

<Aplikacia(Fw.Base.eAplikaciaTyp.EcoSun)>
<NazovTabulky("Šablóna revíznej správy", "Šablóny revíznych správ")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.HlavnaTabulka)>
Public Class tSablonaReviznejSpravy
    Inherits XpoEcoSun

#Region "Statické premenné"

    ''' <summary>
    ''' The form types are per-class values, not stored columns; NonPersistent keeps XPO from
    ''' mapping them.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

#End Region

#Region "Private property"

    Private _generovanieSablony As EnumGenerovanieSablony
    Private _generovatZPoloziek As Boolean
    Private _druhVtz As EnumDruhVTZ
    Private _typZariadeniaElektricke As EnumTypCiselnika
    Private _druhZariadenia As tDruhZariadenia
    Private _kategReviznejSpravy As tCisKategoriaReviznejSpravy
    Private _druhPrehliadky As tDruhPrehliadky
    Private _typReviznejSpravy As EnumTypReviznejSpravy
    Private _cestaNazovSuboru As String
    Private _druhMerania As tDruhMerania

#End Region

#Region "Konštruktory"

    ''' <summary>
    ''' The constructor accepts any Session but casts it to UnitOfWorkEcoSun. A plain Session, or a
    ''' unit of work of another type, throws InvalidCastException before the base constructor runs.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))
    End Sub

#End Region

#Region "Public properties"

    <Persistent>
    <ShowInGrid(InGrid.Enabled)>
    <DXDisplayName(GetType(tSablonaReviznejSpravy), "EcoSunDataRes", "GenerovanieSablony", "Šablónu generovať z")>
    Public Property GenerovanieSablony As EnumGenerovanieSablony
        Get
            Return _generovanieSablony
        End Get
        Set(value As EnumGenerovanieSablony)
            SetPropertyValue(Of EnumGenerovanieSablony)("GenerovanieSablony", _generovanieSablony, value)
        End Set
    End Property

    <Persistent>
    <ShowInGrid>
    <DXDisplayName(GetType(tSablonaReviznejSpravy), "EcoSunDataRes", "GenerovatZPoloziek", "Šablónu generovať z položiek")>
    Public Property GenerovatZPoloziek As Boolean
        Get
            Return _generovatZPoloziek
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("GenerovatZPoloziek", _generovatZPoloziek, value)
        End Set
    End Property

    <Persistent>
    <ShowInGrid(InGrid.Enabled)>
    <DXDisplayName(GetType(tSablonaReviznejSpravy), "EcoSunDataRes", "DruhVtz", "Druh VTZ")>
    Public Property DruhVtz As EnumDruhVTZ
        Get
            Return _druhVtz
        End Get
        Set(value As EnumDruhVTZ)
            SetPropertyValue(Of EnumDruhVTZ)("DruhVtz", _druhVtz, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike its neighbours, this property has no Persistent or DXDisplayName attribute. The
    ''' shared function below sets it only when DruhVtz is Elektrické.
    ''' </summary>
    Public Property TypZariadeniaElektricke As EnumTypCiselnika
        Get
            Return _typZariadeniaElektricke
        End Get
        Set(value As EnumTypCiselnika)
            SetPropertyValue(Of EnumTypCiselnika)("TypZariadeniaElektricke", _typZariadeniaElektricke, value)
        End Set
    End Property

    <DXDisplayName(GetType(tSablonaReviznejSpravy), "EcoSunDataRes", "DruhZariadenia", "Druh zariadenia")>
    Public Property DruhZariadenia As tDruhZariadenia
        Get
            Return _druhZariadenia
        End Get
        Set(value As tDruhZariadenia)
            SetPropertyValue(Of tDruhZariadenia)("DruhZariadenia", _druhZariadenia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tSablonaReviznejSpravy), "EcoSunDataRes", "KategReviznejSpravy", "Kategória revíznej správy")>
    Public Property KategReviznejSpravy As tCisKategoriaReviznejSpravy
        Get
            Return _kategReviznejSpravy
        End Get
        Set(value As tCisKategoriaReviznejSpravy)
            SetPropertyValue(Of tCisKategoriaReviznejSpravy)("KategReviznejSpravy", _kategReviznejSpravy, value)
        End Set
    End Property

    <Size(50)>
    <ShowInGrid>
    <DXDisplayName(GetType(tSablonaReviznejSpravy), "EcoSunDataRes", "DruhPrehliadky", "Druh prehliadky")>
    Public Property DruhPrehliadky As tDruhPrehliadky
        Get
            Return _druhPrehliadky
        End Get
        Set(value As tDruhPrehliadky)
            SetPropertyValue(Of tDruhPrehliadky)("DruhPrehliadky", _druhPrehliadky, value)
        End Set
    End Property

    <Persistent>
    <ShowInGrid(InGrid.Enabled)>
    <DXDisplayName(GetType(tSablonaReviznejSpravy), "EcoSunDataRes", "TypReviznejSpravy", "Typ revíznej správy")>
    Public Property TypReviznejSpravy As EnumTypReviznejSpravy
        Get
            Return _typReviznejSpravy
        End Get
        Set(value As EnumTypReviznejSpravy)
            SetPropertyValue(Of EnumTypReviznejSpravy)("TypReviznejSpravy", _typReviznejSpravy, value)
        End Set
    End Property

    <Persistent>
    <ShowInGrid>
    <DXDisplayName(GetType(tSablonaReviznejSpravy), "EcoSunDataRes", "CestaNazovSuboru", "Cesta a názov súboru šablóny")>
    Public Property CestaNazovSuboru As String
        Get
            Return _cestaNazovSuboru
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("CestaNazovSuboru", _cestaNazovSuboru, value)
        End Set
    End Property

    <Persistent>
    <ShowInGrid>
    <DXDisplayName(GetType(tSablonaReviznejSpravy), "EcoSunDataRes", "tDruhMerania", "Druh merania")>
    Public Property DruhMerania As tDruhMerania
        Get
            Return _druhMerania
        End Get
        Set(value As tDruhMerania)
            SetPropertyValue(Of tDruhMerania)("DruhMerania", _druhMerania, value)
        End Set
    End Property

    ''' <summary>
    ''' The log text for a template is always an empty string.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

#End Region

#Region "Shared metódy"

    ''' <summary>
    ''' Returns Guid.Empty when the inspection is Nothing; otherwise it returns the Oid of the newly
    ''' committed template. in_Prehliadka.Zariadenie is read without a null check, so it must be
    ''' set. The kind-specific device object used in the Select below must also be set for whatever
    ''' kind DruhVtz holds.
    ''' </summary>
    Public Shared Function VytvorSablonuReviznejSpravyZPrehliadky(in_Prehliadka As tPrehliadka) As Guid
        Dim oidSablona As Guid = Guid.Empty

        If in_Prehliadka Is Nothing Then
            Return oidSablona
        End If

        ' A separate unit of work keeps the new template out of the caller's session. End Using
        ' disposes it whether the commit succeeds or throws.
        Using unit As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(in_Prehliadka.AplikaciaDataEcoSun)
            Dim sablona As tSablonaReviznejSpravy = New tSablonaReviznejSpravy(unit)

            ' The key is assigned before the commit so it can be returned afterwards without
            ' reloading the record.
            sablona.Oid = Guid.NewGuid()
            sablona.GenerovanieSablony = EnumGenerovanieSablony.z_prehliadky
            sablona.GenerovatZPoloziek = True

            ' DruhVtz must be copied first, because both the electrical block and the Select below
            ' branch on it.
            sablona.DruhVtz = in_Prehliadka.Zariadenie.DruhVtz

            If (sablona.DruhVtz = EnumDruhVTZ.Elektrické) Then
                sablona.TypZariadeniaElektricke = in_Prehliadka.ZariadenieElektricke.TypZariadeniaElektricke

                If Not in_Prehliadka.ZariadenieElektricke.DruhMerania Is Nothing Then
                    ' Referenced records belong to the inspection's session, and XPO rejects
                    ' references to objects from a different session, so each lookup is reloaded
                    ' into this unit by its Oid. The format call produces "Oid=?", with the Oid
                    ' passed as the single parameter. If no row matches, FindObject returns
                    ' Nothing and the reference stays empty.
                    sablona.DruhMerania = CType(unit, Session).FindObject(Of tDruhMerania)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), in_Prehliadka.ZariadenieElektricke.DruhMerania.Oid))
                End If
            End If

            ' This sets a default device type from the common device record. The Select below
            ' replaces it when the kind-specific record has a type. For Uzavery, or when the
            ' kind-specific type is Nothing, this default remains.
            sablona.DruhZariadenia = in_Prehliadka.Zariadenie.DruhZariadenia

            Dim oidKategoriaRevSpravy As Guid = Guid.Empty

            ' The null-conditional chain leaves the category unset when the device, its group or
            ' the group's category is Nothing.
            If Not in_Prehliadka.Zariadenie?.Skupina?.KategReviznejSpravy Is Nothing Then
                oidKategoriaRevSpravy = in_Prehliadka.Zariadenie.Skupina.KategReviznejSpravy.Oid
                sablona.KategReviznejSpravy = CType(unit, Session).FindObject(Of tCisKategoriaReviznejSpravy)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), oidKategoriaRevSpravy))
            End If

            Dim oidDruhPrehliadky As Guid = Guid.Empty

            If Not in_Prehliadka.DruhPrehliadky Is Nothing Then
                oidDruhPrehliadky = in_Prehliadka.DruhPrehliadky.Oid
                sablona.DruhPrehliadky = CType(unit, Session).FindObject(Of tDruhPrehliadky)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), oidDruhPrehliadky))
            End If

            ' The inspection's value is converted through its underlying number, so the two enum
            ' types must keep matching numeric values.
            sablona.TypReviznejSpravy = CType(in_Prehliadka.TypReviznejSpravy, EnumTypReviznejSpravy)

            ' Example: for a Hydrant inspection whose ZariadenieHydrant.DruhZariadeniaHydrant is
            ' set, that type is reloaded into this unit and replaces the default. A Hydrant
            ' inspection without it keeps the common device type. A kind not listed in the Select
            ' changes nothing.
            Select Case sablona.DruhVtz
                Case EnumDruhVTZ.Dráha
                    If Not in_Prehliadka.ZariadenieDraha.DruhZariadeniaDraha Is Nothing Then
                        sablona.DruhZariadenia = CType(unit, Session).FindObject(Of tDruhZariadenia)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), in_Prehliadka.ZariadenieDraha.DruhZariadeniaDraha.Oid))
                    End If
                Case EnumDruhVTZ.Elektrické
                    If Not in_Prehliadka.ZariadenieElektricke.DruhZariadenia Is Nothing Then
                        sablona.DruhZariadenia = CType(unit, Session).FindObject(Of tDruhZariadenia)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), in_Prehliadka.ZariadenieElektricke.DruhZariadenia.Oid))
                    End If
                Case EnumDruhVTZ.Hydrant
                    If Not in_Prehliadka.ZariadenieHydrant.DruhZariadeniaHydrant Is Nothing Then
                        sablona.DruhZariadenia = CType(unit, Session).FindObject(Of tDruhZariadenia)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), in_Prehliadka.ZariadenieHydrant.DruhZariadeniaHydrant.Oid))
                    End If
                Case EnumDruhVTZ.Kalibrácia
                    If Not in_Prehliadka.ZariadenieKalibracia.DruhZariadeniaKalibracia Is Nothing Then
                        sablona.DruhZariadenia = CType(unit, Session).FindObject(Of tDruhZariadenia)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), in_Prehliadka.ZariadenieKalibracia.DruhZariadeniaKalibracia.Oid))
                    End If
                Case EnumDruhVTZ.Nezaradené
                    If Not in_Prehliadka.ZariadenieNezaradene.DruhZariadeniaNezaradene Is Nothing Then
                        sablona.DruhZariadenia = CType(unit, Session).FindObject(Of tDruhZariadenia)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), in_Prehliadka.ZariadenieNezaradene.DruhZariadeniaNezaradene.Oid))
                    End If
                Case EnumDruhVTZ.PHP
                    If Not in_Prehliadka.ZariadeniePHP.DruhZariadeniaPhp Is Nothing Then
                        sablona.DruhZariadenia = CType(unit, Session).FindObject(Of tDruhZariadenia)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), in_Prehliadka.ZariadeniePHP.DruhZariadeniaPhp.Oid))
                    End If
                Case EnumDruhVTZ.Plynové
                    If Not in_Prehliadka.ZariadeniePlynove.DruhZariadeniaPlynove Is Nothing Then
                        sablona.DruhZariadenia = CType(unit, Session).FindObject(Of tDruhZariadenia)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), in_Prehliadka.ZariadeniePlynove.DruhZariadeniaPlynove.Oid))
                    End If
                Case EnumDruhVTZ.Tlakové
                    If Not in_Prehliadka.ZariadenieTlakove.DruhZariadeniaTlakove Is Nothing Then
                        sablona.DruhZariadenia = CType(unit, Session).FindObject(Of tDruhZariadenia)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), in_Prehliadka.ZariadenieTlakove.DruhZariadeniaTlakove.Oid))
                    End If
                ' Uzavery has an empty branch, so the default device type copied earlier is kept.
                Case EnumDruhVTZ.Uzavery
                Case EnumDruhVTZ.Zdvíhacie
                    If Not in_Prehliadka.ZariadenieZdvihacie.DruhZariadeniaZdvihacie Is Nothing Then
                        sablona.DruhZariadenia = CType(unit, Session).FindObject(Of tDruhZariadenia)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), in_Prehliadka.ZariadenieZdvihacie.DruhZariadeniaZdvihacie.Oid))
                    End If
            End Select

            ' Everything is saved in one commit. If the commit throws, the exception propagates
            ' and no key is returned.
            unit.CommitChanges()
            oidSablona = sablona.Oid
        End Using
        Return oidSablona
    End Function

#End Region

End Class
