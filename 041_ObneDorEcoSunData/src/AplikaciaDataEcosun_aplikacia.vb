' Extends the shared application-data base class with behaviour specific to this application:
' finding and sending mail, disposing licence and module resources, adding display names to XPO
' metadata, rewriting stored ObjectType values in bulk with SQL, checking locked periods per
' application type, and creating units of work bound to a year. Import and export of user and
' global settings go to a NastaveniaExportImport that is created for each call. Most methods hand
' their work to other types and pass this instance along as context. Removing a member depends on
' non-public members of the XPO metadata classes, reached through reflection.
Option Explicit On
Imports System.Drawing
Imports System.Net.Http
Imports DevExpress.Data.Mask
Imports DevExpress.Docs.Model
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.Skins
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Helpers
Imports DevExpress.Xpo.Generators
Imports DevExpress.Xpo.Metadata
Imports System.Reflection
Imports System.Collections.ObjectModel
Imports FinstatApi.Json
Imports FinstatApi.Interfaces

Partial Public Class AplikaciaDataEcosun
    Inherits ObneDor.Fw.Data.AplikaciaData

#Region "specifické nastavenia pre aplikáciu"

    Public Overrides Function NajdiMail(ByVal DatovyObjekt As Object, ByVal LenVlastny As Boolean) As String
        Return HlavnyMail.NajdiHlavnyMail(DatovyObjekt, LenVlastny)
    End Function

    ''' <summary>
    ''' Returns False without sending when the user setting PosliErrorMailPodlaNastaveni is off.
    ''' Otherwise MailyEcoSun is started with this instance before each send, and its result becomes
    ''' the return value. The second and third arguments of Posli are empty strings.
    ''' </summary>
    Public Overrides Function PosliMail(ByVal adresa As String, ByVal subject As String, ByVal body As String) As Boolean
        PosliMail = False
        If Me.Nastavenia.Uzivatel.PosliErrorMailPodlaNastaveni Then
            MailyEcoSun.Start(Me)
            PosliMail = MailyEcoSun.Posli(adresa, String.Empty, String.Empty, subject, body)
        End If
    End Function

    ''' <summary>
    ''' Looks up the XPO class info for the type and adds a DXDisplayNameAttribute to each member
    ''' whose name is given. A Nothing name skips that member, so a caller can label any subset of
    ''' the three. The attribute takes its text from the EcoSunDataRes resources under the given
    ''' key, with the Konstanty string as the fallback value. The class info is returned so the
    ''' caller can keep changing it.
    ''' </summary>
    Private Function daj_pravne_Veci(ByVal type As Type, dict As XPDictionary, ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As XPClassInfo
        Dim ci As XPClassInfo = dict.GetClassInfo(type)

        If p1 IsNot Nothing Then ci.GetMember(p1).AddAttribute(New DXDisplayNameAttribute(type, "EcoSunDataRes", "Organizacia_PR", Konstanty.STR_Klient))
        If p2 IsNot Nothing Then ci.GetMember(p2).AddAttribute(New DXDisplayNameAttribute(type, "EcoSunDataRes", "Osoba_PR", Konstanty.STR_Kontakt))
        If p3 IsNot Nothing Then ci.GetMember(p3).AddAttribute(New DXDisplayNameAttribute(type, "EcoSunDataRes", "Pripad_PR", Konstanty.STR_Spis))
        Return ci
    End Function

    Public Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Guarded by disposedValue, so a second call does nothing more. The flag is set even when
        ' the guarded block is skipped.
        If Not Me.disposedValue Then
            If disposing Then
                'Uvoľnenie spravovaných stavov (spravované objekty)
                'nutné spravit postupne inak fatal error pre .net
                Me._Licencie = Nothing
                ' The licence unit of work and the startup modules are released before the base
                ' class is disposed, in the order the comment above requires.
                If Me.UowLicencie IsNot Nothing Then
                    Me.UowLicencie.Dispose()
                    Me.UowLicencie = Nothing
                End If
                Me._Licencie = Nothing
                If Me.SpustiacieModuly IsNot Nothing Then
                    Me.SpustiacieModuly.Dispose()
                    Me.SpustiacieModuly = Nothing
                End If
            End If
            'Uvoľnenie nespravovaných stavov (nespravované objekty)
            MyBase.Dispose(True)
        End If
        Me.disposedValue = True
    End Sub

#Region "Dočasné úpravy"

    ''' <summary>
    ''' Marks that the users have changed in the stored settings. The first global settings record
    ''' is marked, if one exists, and so is every accounting year.
    ''' </summary>
    Public Overrides Sub PriznakPriNovomUziv()
        MyBase.PriznakPriNovomUziv()
        'pomocne
        'nastavenie priznaku zmeny uzivatelov stromu a zoznamov
        Using uow = New UnitOfWorkEcoSun(Me)
            Dim pn As New XPCollectionSun(Of ObneDor.Fw.Data.tNastaveniaGlobal)(uow)
            If pn.Count > 0 Then pn(0).BolaZmenaUzivatelov = True
            Dim p As New XPCollectionSun(Of tUctovnyRok)(uow)
            For Each i As tUctovnyRok In p
                i.BolaZmenaUzivatelov = True
            Next
            ' A single commit writes all the flags together. If it throws, Using still disposes
            ' the unit of work, and ZapisovalNoveho below is not set.
            uow.CommitChanges()
        End Using
        SpolocneAppData.ZapisovalNoveho = 2
    End Sub

    'odstrani field z triedy a z celého dedenia
    Private Sub XPClassRemoveMember(ByVal info As XPClassInfo, ByVal field As XPMemberInfo)
        ' The starting class is kept because the loop moves info up the chain of base classes, and
        ' the cache has to be dropped on the class the caller passed in.
        Dim originalInfo As XPClassInfo = info

        While info IsNot Nothing
            Dim members As IList(Of XPMemberInfo) = info.OwnMembers
            ' OwnMembers is a read-only collection. Reflection reads its non-public Items list so
            ' the member can be removed from it directly. Remove does nothing on a class that does
            ' not contain the field.
            Dim pItems As PropertyInfo = GetType(ReadOnlyCollection(Of XPMemberInfo)).GetProperty("Items", BindingFlags.Instance Or BindingFlags.NonPublic)
            Dim lst As IList(Of XPMemberInfo) = CType(pItems.GetValue(members, Nothing), IList(Of XPMemberInfo))
            lst.Remove(field)
            info = info.BaseClass
        End While

        ' Calls the non-public DropCache method so that member lists cached from the old members
        ' are rebuilt. InvokeMember requires originalInfo to be a ReflectionClassInfo.
        Call GetType(ReflectionClassInfo).InvokeMember("DropCache", BindingFlags.InvokeMethod Or BindingFlags.DeclaredOnly Or BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, originalInfo, New Object() {})
    End Sub

    Public Sub ZmenObjectType(ByVal FromObjectType As Type, ByVal ToObjectType As Type)
        'Manuálna hromadná zmena ObjectType tabuliek FromObjectType -> ToObjectType
        'https://docs.devexpress.com/XPO/2065/concepts/connect-to-a-database-and-create-a-data-model
        Dim FromCI As XPClassInfo = Me.DictionarySun.GetClassInfo(FromObjectType)
        ' The table name comes from the source class info, and each SQL dialect quotes or checks
        ' GCRecord in its own way. For example, on SQL Server with Oids 5 and 9 and table T the
        ' update is UPDATE "T" SET "ObjectType" = 9 WHERE "ObjectType" = 5.
        Dim tableName As String = FromCI.TableName 'kvôli 335 a podobným to nezistíme cez UowStlpce....  (UowStrome.TypeToClassInfo)
        ' Both ids are the Oids of the XPO ObjectType rows for the two classes, resolved through
        ' UowStlpce.
        Dim FromObjectTypeID As Integer = Me.UowStlpce.GetObjectType(FromCI).Oid
        Dim ToObjectTypeID As Integer = Me.UowStlpce.GetObjectType(Me.DictionarySun.GetClassInfo(ToObjectType)).Oid
        Dim Counter As String
        Dim applyChangesInDatabase As String
        Select Case Me.SQLEngine
            Case eSQLEngineType.SQLServer
                applyChangesInDatabase = String.Format("UPDATE ""{2}"" SET ""ObjectType"" = {0} WHERE ""ObjectType"" = {1}", ToObjectTypeID, FromObjectTypeID, tableName)
                Counter = String.Format("SELECT COUNT(""ObjectType"") FROM ""{1}"" WHERE ""ObjectType"" = {0} AND ""GCRecord"" IS NULL", FromObjectTypeID, tableName)
            Case eSQLEngineType.PostgreSQL, eSQLEngineType.PostgreSQLEntityFramework
                applyChangesInDatabase = String.Format("UPDATE {2} SET ObjectType = {0} WHERE ObjectType = {1}", ToObjectTypeID, FromObjectTypeID, tableName)
                Counter = String.Format("SELECT COUNT(ObjectType) FROM {1} WHERE ObjectType = {0} AND gcrecord is null ", FromObjectTypeID, tableName)
            Case eSQLEngineType.MySQL
                applyChangesInDatabase = String.Format("UPDATE {2} SET ObjectType = {0} WHERE ObjectType = {1}", ToObjectTypeID, FromObjectTypeID, tableName)
                Counter = String.Format("SELECT COUNT(ObjectType) FROM {1} WHERE ObjectType = {0} AND ISNULL(gcrecord)", FromObjectTypeID, tableName)
            Case eSQLEngineType.ORACLE
                applyChangesInDatabase = String.Format("UPDATE {2} SET ObjectType = {0} WHERE ObjectType = {1}", ToObjectTypeID, FromObjectTypeID, tableName)
                Counter = String.Format("SELECT COUNT(ObjectType) FROM {1} WHERE ObjectType = {0} AND gcrecord is null ", FromObjectTypeID, tableName)
            ' An engine that is not listed throws before any SQL runs. The message names the
            ' engine and the table.
            Case Else
                Throw New NotImplementedException(String.Format("Chýba ObjectType SQL update tabuľky {1} pre SQL {0}", Me.SQLEngine, tableName))
        End Select
        ' The count only includes rows whose GCRecord is null. Once at least one such row exists,
        ' the update changes every row that has the old type, including rows with GCRecord set.
        ' When the count is zero, no update is sent.
        Dim PocetZaznamov As Integer = CInt(Me.UowStlpce.ExecuteScalar(Counter))
        If PocetZaznamov > 0 Then Me.UowStlpce.ExecuteNonQuery(applyChangesInDatabase)
    End Sub

    Public Overrides Sub ImportZoSuboru(ciel As ObneDor.Fw.Data.tUzivatelBase, subor As String, parametre As Boolean, settings As Boolean, opravnenia As Boolean)
        ' Each import and export call creates its own NastaveniaExportImport bound to this
        ' instance. Using disposes it even when the operation throws.
        Using exp As New NastaveniaExportImport(Me)
            exp.ImportZoSuboru(ciel, subor, parametre, settings, opravnenia)
        End Using
    End Sub

    Public Overrides Sub ImportGlobalZoSuboru(subor As String)
        Using exp As New NastaveniaExportImport(Me)
            exp.ImportGlobalZoSuboru(subor)
        End Using
    End Sub

    Public Overrides Sub ImportParametrovUzivatela(zdroj As ObneDor.Fw.Data.tUzivatelBase, ciel As ObneDor.Fw.Data.tUzivatelBase)
        Using exp As New NastaveniaExportImport(Me)
            exp.ImportParametrovUzivatela(zdroj, ciel)
        End Using
    End Sub

    Public Overrides Sub ExportDoSuboru(zdroj As ObneDor.Fw.Data.tUzivatelBase, subor As String, parametre As Boolean, settings As Boolean, opravnenia As Boolean)
        Using exp As New NastaveniaExportImport(Me)
            exp.ExportDoSuboru(zdroj, subor, parametre, settings, opravnenia)
        End Using
    End Sub

    Public Overrides Sub ExportGlobalDoSuboru(subor As String)
        Using exp As New NastaveniaExportImport(Me)
            exp.ExportGlobalDoSuboru(subor)
        End Using
    End Sub

    Public Overrides Function JeZamknutyRokPreAplikaciu(ci As XPClassInfo) As Boolean
        ' Only classes that JeRocna accepts can be locked. For any other application type the
        ' function ends without a Return, so Visual Basic returns the default value, False.
        If SpolocneAppData.JeRocna(ci) Then
            'máme nejeden rok ale len obdobie
            If Me.ROT.Aplikacia = eAplikaciaTyp.SkladZasoby Then
                ' In stock and inventory, these document and card classes ignore the locked period
                ' when the user setting allows it; every other class follows the FENREVEL lock.
                If (ci.ClassType Is GetType(tDokladODPFV) OrElse ci.ClassType Is GetType(tDokladOVPFD) OrElse ci.ClassType Is GetType(ObneDor.EcoSun.Data.tDphNedanova) OrElse ci.ClassType Is GetType(tPolOPF) OrElse ci.ClassType Is GetType(tKartaNeskladova) OrElse ci.ClassType Is GetType(tKartaSkladova)) AndAlso Me.Nastavenia.UzivatelOasis.IgnorovatZamknuteObdNaOBJ Then
                    Return False
                Else
                    Return Me.ROT.AppRok.UzavretyFENREVEL
                End If
            ElseIf Me.ROT.Aplikacia = eAplikaciaTyp.Personalistika Then
                ' In Personalistika and Jedalen the lock depends only on the year's own flag, with
                ' no exceptions per class.
                Return Me.ROT.AppRok.UzavretyPU
            ElseIf Me.ROT.Aplikacia = eAplikaciaTyp.Jedalen Then
                Return Me.ROT.AppRok.UzavretyJU
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' A plain wrapper around _vyuzivaneThreadom with no side effects.
    ''' </summary>
    Public Property VyuzivaneThreadom As Boolean
        Get
            Return Me._vyuzivaneThreadom
        End Get
        Set(value As Boolean)
            Me._vyuzivaneThreadom = value
        End Set
    End Property

    ''' <summary>
    ''' Always requests a unit of work for the EcoSun application type, with this instance as
    ''' context. The period defaults to "1" when none is given.
    ''' </summary>
    Public Function DajUowRok(rok As String, Optional obdobie As String = "1") As UnitOfWorkEcoSun
        Return DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me, rok, eAplikaciaTyp.EcoSun, obdobie)
    End Function

    Public Function DajUowRok(rok As Integer, Optional obdobie As String = "1") As UnitOfWorkEcoSun
        Return DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me, rok, eAplikaciaTyp.EcoSun, obdobie)
    End Function

    ''' <summary>
    ''' The shared overloads delegate to the given unit of work's own DajUowRok. A Nothing Uow
    ''' therefore throws a NullReferenceException. The flag is passed on unchanged.
    ''' </summary>
    Public Shared Function DajUowRok(rok As String, Uow As UnitOfWorkEcoSun, Optional vytvorNovyUowAjAkJePomocnyVRovnakomRoku As Boolean = False, Optional obdobie As String = "1") As UnitOfWorkEcoSun
        Return Uow.DajUowRok(rok, vytvorNovyUowAjAkJePomocnyVRovnakomRoku, obdobie)
    End Function

    Public Shared Function DajUowRok(rok As Integer, Uow As UnitOfWorkEcoSun, Optional vytvorNovyUowAjAkJePomocnyVRovnakomRoku As Boolean = False, Optional obdobie As String = "1") As UnitOfWorkEcoSun
        Return Uow.DajUowRok(rok, vytvorNovyUowAjAkJePomocnyVRovnakomRoku, obdobie)
    End Function
#End Region
#End Region

    Public Delegate Sub OnDoplnDictionaryEventHandler(dict As XPDictionary)

End Class
