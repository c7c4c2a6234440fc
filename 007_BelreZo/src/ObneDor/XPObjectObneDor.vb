' Base class for business records. Before each insert, update or delete it checks the current
' user's role flags and stamps who created or changed the record and when, and after each save or
' delete it writes an AuditLog row. OnSaving decides between insert and update by whether
' LogDatumVytvorenia is still unset, not by the key. OnSaved and OnDeleted hand over to
' WriteAuditLog, which commits the entry at once in a separate UnitOfWorkSun. Objects whose exact
' type is System.Uzivatel skip the role checks and login stamps. The error-provider hooks are
' empty for subclasses to fill.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports System.Data.Linq
Imports System.Data.Linq.SqlClient
Imports DevExpress.XtraEditors
Namespace BelreZo.ObneDor
  <NonPersistent()> Public Class XPObjectObneDor
    Inherits XPCustomObject
    Implements DevExpress.XtraEditors.DXErrorProvider.IDXDataErrorInfo
    <Persistent(), Size(20), ShowInGrid(GlobalData.InGrid.Hidden), DisplayName("LogVytvoril")>
    Public LogVytvorilLogin As String
    ''' <summary>
    ''' Left as Nothing (DateTime.MinValue) until OnSaving stamps it. While it stays unset, every
    ''' save takes the insert branch.
    ''' </summary>
    <Persistent(), ShowInGrid(GlobalData.InGrid.Hidden), DisplayName("LogVytvorené")>
    Public LogDatumVytvorenia As DateTime
    <Persistent(), ShowInGrid(GlobalData.InGrid.Hidden), Size(20), DisplayName("LogZmenil")>
    Public LogZmenilLogin As String
    <Persistent(), ShowInGrid(GlobalData.InGrid.Hidden), DisplayName("LogZmenené")>
    Public LogDatumZmeny As DateTime
    <NonPersistent()>
    Public WriteLog As Boolean = True ' ak falošný, tak neuklada do audit log-u tapť zápis. Reutována hodnota pre Uziavteľa, aby neukaldal vs Uzívateľ do audit log-u
    ''' <summary>
    ''' Only AfterConstruction sets this to True. OnSaved uses it to choose between "Novy" and
    ''' "Zmena".
    ''' </summary>
    <NonPersistent> Public NovyZaznam As Boolean = False 'Info pre gridview iba pri prvotnom uložení
    <NonPersistent> Public Oznac As Boolean ' hodnota pre označenie v tabuľkách
    <NonPersistent> Public ObjektZmeneny As Boolean
    Public Sub New()
      MyBase.New() ' toto je volané pred inštanciáciou objektu = 0  , aj pri Reload objektu, (Oid = 0) ak v uložení Oid <> 0 vykonávam UPDATE, inak INSERT
    End Sub

    Public Sub New(ByVal session As Session)
      MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Every collection that GetCollection hands out is an XPCollectionSun, which is why subclasses
    ''' type their collection properties that way.
    ''' </summary>
    Protected Overrides Function CreateCollection(property_ As XPMemberInfo) As XPCollection
      Return New XPCollectionSun(Session, Me, property_)
    End Function
    <NonPersistent()>
    <ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Overridable ReadOnly Property LogString As String ' slúži iba na výpis objektu pri vypisovaní logu a auditu, nie je to DisplayName objektu
      Get
        ' Becomes AuditLog.Popis. It stays empty unless a subclass overrides it.
        Return ""
      End Get
    End Property

    Protected Overrides Sub OnSaving() ' toto je volané pred každým save-som zapisujem log do databázy TieAuditLog.
      GlobalData.SetIconDataWrite()
      If LogDatumVytvorenia = Nothing Then 'Insert
        If GlobalData.User.AktualnyUzivatel IsNot Nothing Then
          ' Compares exact types, so a subclass of System.Uzivatel still goes through the checks.
          If Me.This.GetType IsNot (GetType(System.Uzivatel)) Then ' Neukladám login objektu uzívateľa
            If GlobalData.User.AktualnyUzivatel.Rola IsNot Nothing Then
              ' Throwing before any stamp is set leaves the fields untouched when a save is
              ' refused.
              If GlobalData.User.AktualnyUzivatel.Rola.VytvaratNove = False Then Throw New ChangeForbidden(Me.This, "Nemáte oprávnenie vytvárať nové záznamy!")
              LogDatumVytvorenia = Now
              If GlobalData.User.AktualnyUzivatel IsNot Nothing Then Me.LogVytvorilLogin = GlobalData.User.AktualnyUzivatel.LoginMeno
            End If
          End If
        End If
      Else
        ' Unlike the login, the change time is stamped even when there is no current user, no
        ' role, or a Uzivatel record.
        LogDatumZmeny = Now
        If GlobalData.User.AktualnyUzivatel IsNot Nothing Then
          If Me.This.GetType IsNot (GetType(System.Uzivatel)) Then
            If GlobalData.User.AktualnyUzivatel.Rola IsNot Nothing Then
              If GlobalData.User.AktualnyUzivatel.Rola.ModifikovatVlastne = False Then Throw New ChangeForbidden(Me.This, "Nemáte oprávnenie na modifikáciu záznamov!")
              ' The change is allowed with ModifikovatVsetky, or when the stored creator login
              ' equals the current login. Example: the creator is "u1", the current user is "u2"
              ' and ModifikovatVsetky is False, so the save throws.
              If Not (GlobalData.User.AktualnyUzivatel.Rola.ModifikovatVsetky = True Or LogVytvorilLogin = GlobalData.User.AktualnyUzivatel.LoginMeno) Then Throw New ChangeForbidden(Me.This, "Nemáte oprávnenie na modifikáciu cudzích záznamov!")
              Me.LogZmenilLogin = GlobalData.User.AktualnyUzivatel.LoginMeno
            End If
          End If
        End If
      End If

      If GlobalData.User.AktualnyUzivatel IsNot Nothing Then

      End If
      ' The base is called only after the checks pass, so an exception stops the save before
      ' framework processing.
      MyBase.OnSaving()

    End Sub

    Protected Overrides Sub OnSaved() 'zapisujem do tabuľky AuditLog
      ' The IsDeleted test keeps a deleted object from also being logged as "Zmena", because
      ' OnDeleted writes its "Vymaz" row.
      If WriteLog = True AndAlso IsDeleted = False Then
        WriteAuditLog(IIf(NovyZaznam = True, "Novy", "Zmena"))
      End If
      MyBase.OnSaved()
      ' Pairs with SetIconDataWrite at the start of OnSaving.
      GlobalData.SetIconDataIdle()
    End Sub

    Private Sub WriteAuditLog(ByVal lZmena As String)
      ' Reads the key by the name "Oid", so subclasses need a member with that name. An unsaved or
      ' missing key means no entry is written.
      Dim lOid As Guid = If(GetMemberValue("Oid"), Guid.Empty)
      If lOid = Guid.Empty Then
        Return
      End If
      ' The entry is committed in its own unit of work and does not wait for the caller's commit.
      Using lSession As New UnitOfWorkSun
        Dim lAuditLog As New AuditLog(lSession) With {.Datum = Now, .Popis = LogString, .Tabulka = Me.GetType.Name, .Zmena = lZmena, .ObjektOid = lOid}
        If GlobalData.User.AktualnyUzivatel IsNot Nothing Then lAuditLog.Uzivatel = GlobalData.User.AktualnyUzivatel.LoginMeno
        lAuditLog.Save()
        lSession.CommitChanges()
        lAuditLog = Nothing
      End Using
    End Sub

    Protected Overrides Sub OnDeleting()
      Dim lOid As Guid
      ' The key is read only when a user is logged in. Otherwise lOid stays Guid.Empty and all
      ' delete checks are skipped.
      If GlobalData.User.AktualnyUzivatel IsNot Nothing Then lOid = If(Me.This.oid, Guid.Empty)
      If lOid <> Guid.Empty Then
        If Me.This.GetType IsNot (GetType(System.Uzivatel)) Then ' Neukladám login objektu uzívateľa
          If GlobalData.User.AktualnyUzivatel.Rola IsNot Nothing Then ' Pri inštalácii ešte nepoznám nikoho
            If GlobalData.User.AktualnyUzivatel.Rola.ZrusitVlastne = False Then Throw New ChangeForbidden(Me.This, "Nemáte oprávnenie rušiť záznamy!")
            ' Same ownership rule as for updates, using ZrusitVsetky.
            If Not (GlobalData.User.AktualnyUzivatel.Rola.ZrusitVsetky = True Or LogVytvorilLogin = GlobalData.User.AktualnyUzivatel.LoginMeno) Then Throw New ChangeForbidden(Me.This, "Nemáte oprávnenie rušiť cudzie záznamy!")
          End If
        End If
      End If
      MyBase.OnDeleting()

    End Sub

    Protected Overrides Sub OnDeleted()
      ' Unlike OnSaved, IsDeleted is not tested here. The object still holds its Oid, so the entry
      ' can be written.
      If WriteLog = True Then WriteAuditLog("Vymaz")
      MyBase.OnDeleted()
    End Sub
    Public Overrides Sub AfterConstruction()
      MyBase.AfterConstruction()
      ' XPO calls AfterConstruction only for newly created objects, not loaded ones, so this marks
      ' the first save.
      NovyZaznam = True
      ObjektZmeneny = False
      WriteLog = True
    End Sub

    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
      MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub
    ''' <summary>
    ''' Reloads this object and each single reference whose type derives directly from
    ''' XPObjectObneDor, one level deep. Collections and associations are not reloaded.
    ''' </summary>
    Public Sub DeepReload()
      With Me
        ' Assumes the object's session is a UnitOfWorkSun. Any other session type fails this cast.
        Dim lSession As UnitOfWorkSun = .Session
        lSession.Reload(Me, True)
        For Each PropItem As XPMemberInfo In .ClassInfo.PersistentProperties
          ' BaseType must equal XPObjectObneDor exactly, and association ends are excluded, so
          ' only plain single references one inheritance level down are reloaded.
          If (PropItem.MemberType.BaseType Is GetType(XPObjectObneDor)) And Not PropItem.IsAggregated And Not PropItem.IsAssociation And Not PropItem.IsAssociationList And Not PropItem.IsManyToMany And Not PropItem.IsManyToManyAlias Then
            Dim lItem As Object = .GetMemberValue(PropItem.Name)
            If Not lItem Is Nothing Then
              lSession.Reload(lItem, True)
            End If

            lItem = Nothing
          End If
        Next
      End With
    End Sub

    ''' <summary>
    ''' Empty by default. Subclasses override this to report field errors, typically through
    ''' SetErrorInfo.
    ''' </summary>
    Protected Overridable Sub GetPropertyError(ByVal propertyName As String, ByVal info As DevExpress.XtraEditors.DXErrorProvider.ErrorInfo) Implements DevExpress.XtraEditors.DXErrorProvider.IDXDataErrorInfo.GetPropertyError
    End Sub

    Protected Overridable Sub GetError(ByVal info As DevExpress.XtraEditors.DXErrorProvider.ErrorInfo) Implements DevExpress.XtraEditors.DXErrorProvider.IDXDataErrorInfo.GetError
    End Sub

    Protected Sub SetErrorInfo(ByVal info As DevExpress.XtraEditors.DXErrorProvider.ErrorInfo, ByVal errorText As String, ByVal errorType As DevExpress.XtraEditors.DXErrorProvider.ErrorType)
      info.ErrorText = errorText
      info.ErrorType = errorType
    End Sub

  End Class

End Namespace
