' Base class for this program's persistent XPO objects: it enforces role and per-record
' permissions before saves and deletes, stamps who created or changed a record and when, and
' writes an audit entry afterwards. Each persistent property change goes through OnChanged into
' AddProperty, which keeps the ChangedProperties list, and into LogujZmenu, which appends a
' readable line to ZoznamZmien. OnSaved and OnDeleted pass that text to WriteAuditLog, which
' commits an AuditLog row in its own unit of work. OnSaved then clears both lists, so each save
' logs only the changes made since the previous save.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.Metadata.Helpers
Imports DevExpress.Utils
Imports CalvoBex.ObneDor.CRM
Imports CalvoBex.ObneDor.System
Imports DevExpress.XtraEditors.DXErrorProvider

<NonPersistent()> _
Public MustInherit Class XPObjectObneDor : Inherits XPCustomObject : Implements IDXDataErrorInfo

	''' <summary>
	''' When True, OnSaving skips every permission check and audit stamp, and it also skips the base
	''' OnSaving call.
	''' </summary>
	<NonPersistent()> _
	Public NoSave As Boolean

	''' <summary>
	''' Per-object switch for audit logging; OnSaved also needs GlobalData.WriteLogGlobal, while
	''' OnDeleted checks only this flag.
	''' </summary>
	<NonPersistent()> _
	Public WriteLog As Boolean

	<NonPersistent()> _
	Public Oznac As Boolean

	''' <summary>
	''' Accumulated text of the changes since the last save, one "name: new [old]" line per change,
	''' cleared in OnSaved.
	''' </summary>
	<NonPersistent()> _
	Public ZoznamZmien As String

	<NonPersistent()> _
	Public ObjektZmeneny As Boolean
	
	Private _ChangedMembers As MemberInfoCollection

	Private _ChangedProperties As List(Of ChangedProperty)
	
    Public Sub New()
        MyBase.New()
		WriteLog = True
    End Sub


	Public Sub New(session As Session)
	    MyBase.New(session)
		
		WriteLog = True
    End Sub

	''' <summary>
	''' Created lazily as an empty collection bound to this object's class metadata.
	''' </summary>
	Public ReadOnly Property ChangedMembers() As MemberInfoCollection
	    Get

	        If _ChangedMembers Is Nothing Then
	            _ChangedMembers = New MemberInfoCollection(ClassInfo)
	        End If

	        Return _ChangedMembers

	    End Get
	End Property

	Public ReadOnly Property ChangedProperties() As List(Of ChangedProperty)
	    Get

	        If _ChangedProperties Is Nothing Then
	            _ChangedProperties = New List(Of ChangedProperty)()
	        End If

	        Return _ChangedProperties

	    End Get
	End Property

	''' <summary>
	''' Matches by member identity, so an unknown name or a change not tracked since the last save
	''' gives False.
	''' </summary>
	Public Function IsChangedProperty(propertyName As String) As Boolean

	    Dim lProperty = ClassInfo.GetPersistentMember(propertyName)

	    For Each lChangedProperty As ChangedProperty In ChangedProperties
	        If lChangedProperty.PropertyMember Is lProperty Then
	            Return True
	        End If
	    Next

	    Return False

	End Function

	''' <summary>
	''' Returns an empty string by default; subclasses override it to return their own value.
	''' </summary>
	Public Overridable Function WinEditForm() As String
		Return ""
	End Function

	''' <summary>
	''' Subclasses supply a short text for the record: the audit entry stores its first 100
	''' characters, and the change list uses it when a changed value is another object of this base
	''' class.
	''' </summary>
	<NonPersistent> _
	<ShowInGrid(GlobalData.InGrid.Hidden)> _
	Public MustOverride ReadOnly Property LogString() As String

	''' <summary>
	''' Every collection property of a subclass is built as an XPCollectionSun; AktualneOpravnenie
	''' casts the "opravnenia" collection to this type and depends on it.
	''' </summary>
	Protected Overrides Function CreateCollection([property] As XPMemberInfo) As XPCollection
		Dim result As XPCollection = New XPCollectionSun(Me.Session, Me, [property])
		Return result
	End Function

	Private _LogVytvorilLogin As String
	<DisplayName("LogVytvoril"), Size(20), Persistent(), ShowInGrid(GlobalData.InGrid.Hidden)> _
	Public Property LogVytvorilLogin() As String
		Get
			Return _LogVytvorilLogin
		End Get
		Set(value As String)
			' SetPropertyValue raises OnChanged, so setting the audit stamps also adds them to
			' ChangedProperties and ZoznamZmien.
			SetPropertyValue("LogVytvorilLogin", _LogVytvorilLogin, value)
		End Set
	End Property

	Private _LogDatumVytvorenia As Date
	<Persistent(), DisplayName("LogVytvorené"), ShowInGrid(GlobalData.InGrid.Hidden)> _
	Public Property LogDatumVytvorenia() As Date
		Get
			Return _LogDatumVytvorenia
		End Get
		Set(value As Date)
			SetPropertyValue("LogDatumVytvorenia", _LogDatumVytvorenia, value)
		End Set
	End Property

	Private _LogZmenilLogin As String
	<DisplayName("LogZmenil"), Size(20), Persistent(), ShowInGrid(GlobalData.InGrid.Hidden)> _
	Public Property LogZmenilLogin() As String
		Get
			Return _LogZmenilLogin
		End Get
		Set(value As String)
		    	SetPropertyValue("LogZmenilLogin", _LogZmenilLogin, value)
		End Set
	End Property

	Private _LogDatumZmeny As Date
	<Persistent(), DisplayName("LogZmenené"), ShowInGrid(GlobalData.InGrid.Hidden)> _
	Public Property LogDatumZmeny() As Date
		Get
			Return _LogDatumZmeny
		End Get
		Set(value As Date)
		    SetPropertyValue("LogDatumZmeny", _LogDatumZmeny, value)
		End Set
	End Property

	Public ReadOnly Property NovyZaznam() As Boolean
		Get
			' True only for an object not yet saved in its session and not currently being loaded.
			Return Session.IsNewObject(Me) And Not IsLoading
		End Get
	End Property

	''' <summary>
	''' Resets the transient flags on newly built objects: saving is enabled, logging is on, and the
	''' object is not marked changed.
	''' </summary>
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction
	    NoSave = False
	    ObjektZmeneny = False
		WriteLog = True
	End Sub


	Protected Overrides Sub OnSaving()
	    If NoSave Then

	    Else

	        ' A Nothing result means no per-record permission applies, so only the role checks
	        ' below run.
	        Dim lAktualneOpravnenie As Opravnenie = AktualneOpravnenie()
	        If Not lAktualneOpravnenie Is Nothing Then
	            Dim lWrite As Boolean = lAktualneOpravnenie.WriteRecord
	            lAktualneOpravnenie = Nothing
	            If Not lWrite Then
	                Throw New ChangeForbidden(This, "Nemáte oprávnenie meniť tento záznam [WriteRecord]!")
	            End If
	        End If
				
				GlobalData.SetIconDataWrite()

	        ' New records need the role's VytvaratNove right. User objects, a missing role or no
	        ' signed-in user skip the check, and in those cases the creation stamps are not set
	        ' here either.
	        If NovyZaznam Then
	            If Not GlobalData.User.AktualnyUzivatel Is Nothing Then
	                If Not This.GetType Is GetType(Uzivatel) Then
	                    If Not GlobalData.User.AktualnyUzivatel.Rola Is Nothing Then
	                        If Not GlobalData.User.AktualnyUzivatel.Rola.VytvaratNove Then
	                            Throw New ChangeForbidden(This, "Nemáte oprávnenie vytvárať nové záznamy!")
	                        Else
	                            SetLogVytvorenie()
	                        End If
	                    End If
	                End If
	            End If
	        Else
	            ' The change date is set before the role checks, so it is stamped even when a
	            ' check then throws.
	            LogDatumZmeny = Now
	            If Not GlobalData.User.AktualnyUzivatel Is Nothing Then
	                If Not This.GetType Is GetType(Uzivatel) Then
	                    If Not GlobalData.User.AktualnyUzivatel.Rola Is Nothing Then
	                        If Not GlobalData.User.AktualnyUzivatel.Rola.ModifikovatVlastne Then
	                            Throw New ChangeForbidden(This, "Nemáte oprávnenie na modifikáciu záznamov!")
	                        Else

	                            ' Without ModifikovatVsetky, a record created by another login may
	                            ' be changed only when it is a task, project or meeting whose
	                            ' responsible person is the current user. A meeting uses its
	                            ' task's responsible person, and if the meeting has no task the
	                            ' name stays empty.
	                            If Not GlobalData.User.AktualnyUzivatel.Rola.ModifikovatVsetky AndAlso LogVytvorilLogin <> GlobalData.User.AktualnyUzivatel.LoginMeno Then


	                                Dim aItinerary As Boolean = False

	                                If Me.GetType() Is GetType(Uloha) Or
	                                    Me.GetType() Is GetType(Projekt) Or
	                                    Me.GetType() Is GetType(Schodzka) Then
	                                    Dim ZodpovednyLoginMeno As String = ""
	                                    If Me.GetType() Is GetType(Schodzka) Then
	                                        If Not DirectCast(Me, Schodzka).Uloha Is Nothing Then
	                                            ZodpovednyLoginMeno = DirectCast(Me, Schodzka).Uloha.Zodpovedny.LoginMeno
	                                        End If

	                                    Else
	                                        ' Late-bound access: the object is expected to expose
	                                        ' a Zodpovedny member at run time.
	                                        ZodpovednyLoginMeno = CObj(Me).Zodpovedny.LoginMeno
	                                    End If
	                                    If GlobalData.User.AktualnyUzivatel.LoginMeno = ZodpovednyLoginMeno Then
	                                        aItinerary = True
	                                    End If

	                                End If


	                                If Not aItinerary Then
	                                    Throw New ChangeForbidden(This, "Nemáte oprávnenie na modifikáciu cudzích záznamov!")
	                                End If

	                            End If
	                            ' The modifier login is written only after all the checks above
	                            ' have passed.
	                            LogZmenilLogin = GlobalData.User.AktualnyUzivatel.LoginMeno
	                        End If
	                    End If
	                End If
	            End If
	        End If

	    If Not GlobalData.User.AktualnyUzivatel Is Nothing Then

	    End If

	        MyBase.OnSaving()
	    End If
	End Sub

	''' <summary>
	''' Public so that callers can stamp creation outside OnSaving; the login stays unchanged when
	''' no user is signed in.
	''' </summary>
	Public Sub SetLogVytvorenie()
	    LogDatumVytvorenia = Now

	    If Not GlobalData.User.AktualnyUzivatel Is Nothing Then
	        LogVytvorilLogin = GlobalData.User.AktualnyUzivatel.LoginMeno
	    End If
	End Sub


	Protected Overrides Sub OnSaved()
	    ' Deleted objects are left out here because OnDeleted writes their "Vymaz" entry.
	    If GlobalData.WriteLogGlobal AndAlso (WriteLog) AndAlso (Not IsDeleted) Then
	        WriteAuditLog(IIf(NovyZaznam, "Novy", "Zmena"))
	    End If
			
      MyBase.OnSaved()
      
	    ' Cleared after the base call so that later edits start a fresh change list for the next
	    ' save.
	    ZoznamZmien = ""
	    ChangedProperties.Clear()
	End Sub


	Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
	    MyBase.OnChanged(propertyName, oldValue, newValue)
	    ' Changes made while loading are ignored, and so are changes where both values are
	    ' Nothing, which AddProperty could not compare.
	    If IsLoading Or (oldValue Is Nothing And newValue Is Nothing) Then

	    Else

	        Dim lMember = ClassInfo.GetPersistentMember(propertyName)
	        If Not lMember Is Nothing Then
	            ' The optimistic-lock field changes on every save, so it is not tracked.
	            If DirectCast(lMember, XPTypeInfo).IsPersistent And Not propertyName = "OptimisticLockField" Then
	                Dim lMember2 As XPMemberInfo = lMember
	                Dim newChangedProperty As ChangedProperty = AddProperty(lMember2, oldValue, newValue)
	                If Not newChangedProperty Is Nothing Then
	                    LogujZmenu(newChangedProperty)
	                End If
				End If
			End if
		End if	
	End Sub

    ''' <summary>
    ''' Keeps one entry per member. For an entry that already exists, the passed values never
    ''' overwrite its stored old and new values. Example: Nazov goes A→B, then B→C. The second call
    ''' returns the (A,B) entry unchanged, so LogujZmenu appends "Nazov: B [A]" a second time.
    ''' </summary>
    Private Function AddProperty(lMember As XPMemberInfo, lOldValue As Object, lNewValue As Object) As ChangedProperty

        Dim ChangedProperty As ChangedProperty
        For Each ChangedProperty In ChangedProperties
            If ChangedProperty.PropertyMember Is lMember Then

                If lOldValue Is Nothing And Not lNewValue Is Nothing Then
                    Return ChangedProperty
                End If
                ' An already tracked member whose old and new values in this call are equal is
                ' removed from the list, and Nothing suppresses the log line.
                If lOldValue.Equals(lNewValue) Then
                    ChangedProperties.Remove(ChangedProperty)
                    Return Nothing
                Else
                    Return ChangedProperty
                End If
            End If
        Next

        Dim NewChangedProperty As ChangedProperty
        ' Password values are replaced with asterisks so they never reach the change list or the
        ' audit log.
        If lMember.Name = "HesloB" Then
            NewChangedProperty = New ChangedProperty(lMember, "****", "*****")

        Else
            NewChangedProperty = New ChangedProperty(lMember, lOldValue, lNewValue)

        End If
        ChangedProperties.Add(NewChangedProperty)
        Return NewChangedProperty

    End Function

	''' <summary>
	''' Uses the display name when it is set, otherwise the member name, and shows a missing side as
	''' "N/A".
	''' </summary>
	Private Sub LogujZmenu(MyChangedProperty As ChangedProperty)

	    Dim MyNewValue As Object = MyChangedProperty.NewValue
		Dim aProperty As XPMemberInfo

	    aProperty = MyChangedProperty.PropertyMember
		Dim lPropertyName As String = IIf(String.IsNullOrEmpty(aProperty.DisplayName), aProperty.Name, aProperty.DisplayName)
	    Dim MyOldValue As Object = MyChangedProperty.OldValue

	    If MyOldValue Is Nothing Then
	        PridajZmenuDoZoznamu(lPropertyName, "N/A", MyNewValue, MyChangedProperty)

	    Else

	        If MyNewValue Is Nothing Then
	            PridajZmenuDoZoznamu(lPropertyName, MyOldValue, "N/A", MyChangedProperty)

	        Else
	            If Not MyOldValue.Equals(MyNewValue) Then
	                PridajZmenuDoZoznamu(lPropertyName, MyOldValue, MyNewValue, MyChangedProperty)

	            End If
	        End If
	    End If
	End Sub


	Private Sub PridajZmenuDoZoznamu(propertyName As String, oldValue As Object, newValue As Object, MyChangedProperty As ChangedProperty)

	    Dim lOldValue As String = GetNormalizedString(oldValue)
		Dim lNewValue As String = GetNormalizedString(newValue)

	    ' The new value comes first and the old one goes in brackets. Example: "Mesto: Nitra
	    ' [Trnava]" followed by CRLF.
	    ZoznamZmien = String.Format("{0}{1}: {3} [{2}]{4}", ZoznamZmien, propertyName, lOldValue, lNewValue, ControlChars.CrLf)
	End Sub

	''' <summary>
	''' The text is cut to 150 characters before the RTF check. RTF content is recognised by its
	''' header and replaced with a placeholder.
	''' </summary>
	Private Shared Function GetNormalizedString(ObjectValue As Object) As String
	    Dim Result As String = ""

	    If TypeOf ObjectValue Is XPObjectObneDor Then
	        Result = (DirectCast(ObjectValue, XPObjectObneDor)).LogString
	    Else
	        Result = ObjectValue.ToString()
	    End If

	    Result = Left(Result, 150)
	    If Result.StartsWith("{\rtf1\") Then
	        Result = "RTF text..."
	    End If

	    Return Result
	End Function



    ''' <summary>
    ''' Comparing a Guid with Nothing compares it with Guid.Empty, so an object without an identity
    ''' writes no entry.
    ''' </summary>
    Private Sub WriteAuditLog(lZmena As String)
        Dim lOid As Guid
        lOid = GetMemberValue("Oid")

        If lOid = Nothing Then

        Else

            ' A separate unit of work commits the log row on its own, apart from the object's
            ' session, and the Finally block always disposes it.
            Dim lUow As New UnitOfWorkSun
            Try


                Dim LogZaznam As New AuditLog(lUow)
                LogZaznam.Datum = Now

                LogZaznam.Popis = Left(LogString, 100)
                LogZaznam.Tabulka = Me.GetType.Name

                If Not GlobalData.User.AktualnyUzivatel Is Nothing Then
                    LogZaznam.Uzivatel = GlobalData.User.AktualnyUzivatel.LoginMeno

                End If
                LogZaznam.Zmena = lZmena
                LogZaznam.ZmenenePolia = ZoznamZmien

                LogZaznam.ObjektOid = lOid


                LogZaznam.Save()

                lUow.CommitChanges()
            Finally
                If Not lUow Is Nothing Then
                    lUow.Dispose()

                End If
            End Try

        End If
    End Sub

	''' <summary>
	''' The checks run only when a user is signed in and the object has a non-empty identity.
	''' </summary>
	Protected Overrides Sub OnDeleting()
		If Not GlobalData.User.AktualnyUzivatel Is Nothing AndAlso CType(This.oid, Guid) <> Guid.Empty Then
				Dim lAktualneOpravnenie As Opravnenie = AktualneOpravnenie()
				If Not lAktualneOpravnenie is Nothing Then

					Dim lRead As Boolean = lAktualneOpravnenie.DeleteRecord
					lAktualneOpravnenie = Nothing
					If Not lRead Then
						Throw New ChangeForbidden(This, "Nemáte oprávnenie zrušiť tento záznam [DeleteRecord]!")
					End If
				End If

				' User objects skip the role checks. A record with an empty creator login may be
				' deleted even without ZrusitVlastne or ZrusitVsetky, and without ZrusitVsetky
				' only records created by the current login, or with no creator, may be deleted.
				If Not This.GetType Is GetType(Uzivatel) Then
					If Not GlobalData.User.AktualnyUzivatel.Rola is nothing Then
						If Not GlobalData.User.AktualnyUzivatel.Rola.ZrusitVlastne Then
							If Not String.IsNullOrEmpty(LogVytvorilLogin) Then
								Throw New ChangeForbidden(This, "Nemáte oprávnenie rušiť záznamy!")
							End If

						End If
						If Not GlobalData.User.AktualnyUzivatel.Rola.ZrusitVsetky AndAlso LogVytvorilLogin <> GlobalData.User.AktualnyUzivatel.LoginMeno Then
							If Not String.IsNullOrEmpty(LogVytvorilLogin) Then
								Throw New ChangeForbidden(This, "Nemáte oprávnenie rušiť cudzie záznamy!")
							End If
						End If
					End If
				End If
		End If
	    MyBase.OnDeleting()
	End Sub

	Protected Overrides Sub OnDeleted()
		If WriteLog Then
			WriteAuditLog("Vymaz")

		End If
	    MyBase.OnDeleted()
	End Sub

	''' <summary>
	''' With wait set, it polls every 500 ms until the object is neither saving nor loading, and
	''' that loop has no upper bound.
	''' </summary>
	Public Sub DeepReload(Optional wait As Boolean = False)
		If wait Then
			While Me.IsSaving Or Me.IsLoading
				Threading.Thread.Sleep(500)
			End While
		End If

		With Me
		    ' The session must be a UnitOfWork; any other session type makes this cast throw.
		    Dim uow = DirectCast(.Session, UnitOfWork)
		    uow.Reload(Me, GlobalData.ForceAggregatesReload)
		    Dim lProperties As List(Of XPMemberInfo) = .ClassInfo.PersistentProperties
		    For Each iProperty As XPMemberInfo In lProperties
		        ' Only single references whose type derives directly from XPObjectObneDor are
		        ' reloaded. Subclasses further down, and all associations, are skipped.
		        If iProperty.MemberType.BaseType Is GetType(XPObjectObneDor) And Not iProperty.IsAggregated And Not iProperty.IsAssociation And Not iProperty.IsAssociationList And Not iProperty.IsManyToMany And Not iProperty.IsManyToManyAlias Then
		            Dim lValue = .GetMemberValue(iProperty.Name)
		            If lValue Is Nothing Then

		            Else
		                uow.Reload(lValue, GlobalData.ForceAggregatesReload)
		            End If
		            lValue = Nothing

		        End If

		    Next

		    lProperties = Nothing
		    uow = Nothing
		End With
	End Sub

	''' <summary>
	''' Both interface members forward to overridable hooks that are empty by default, so by default
	''' no errors are reported.
	''' </summary>
	Private Sub IDXDataErrorInfo_GetPropertyError(propertyName As String, info As ErrorInfo) Implements IDXDataErrorInfo.GetPropertyError
		Me.GetPropertyError(propertyName, info)
	End Sub


	Private Sub IDXDataErrorInfo_GetError(info As ErrorInfo) Implements IDXDataErrorInfo.GetError
		Me.GetError(info)
	End Sub

	Protected Overridable Sub GetPropertyError(propertyName As String, ByVal info As ErrorInfo)
	End Sub


	Protected Overridable Sub GetError(ByVal info As ErrorInfo)
	End Sub

	''' <summary>
	''' Helper for subclass overrides of GetPropertyError and GetError; it fills in both the text
	''' and the severity.
	''' </summary>
	Protected Sub SetErrorInfo(info As ErrorInfo, errorText As String, errorType As ErrorType)
		info.ErrorText = errorText
		info.ErrorType = errorType
	End Sub

	''' <summary>
	''' Returns Nothing when no user is signed in or the type is not subject to permissions. A
	''' matching per-user entry is returned as is. Otherwise the rights are set on a new Opravnenie:
	''' none if entries exist only for other users, and for a role limited to its own records, full
	''' rights on records it created or new ones and none otherwise. All other cases get full
	''' rights.
	''' </summary>
	Public Function AktualneOpravnenie() As Opravnenie
		If Not GlobalData.User.AktualnyUzivatel Is Nothing
		If Not GlobalData.UplatnitOpravnenie(Me.GetType) Then

				Return Nothing
			Else
				Dim lOpravnenie As New Opravnenie
				Dim lZistene As Boolean = false
				Dim lNajdene As Boolean = false

				Dim allItems As Object = Me
				' Late-bound access: the subclass must expose an "opravnenia" collection, and
				' entries with no user are ignored.
				For Each iOpravnenie As Opravnenie In CType(allItems.opravnenia, XPCollectionSun)
					If iOpravnenie.Uzivatel Is Nothing Then

						Continue For
					End If

					lZistene = true

					Dim lOid As Guid = GlobalData.User.AktualnyUzivatel.Oid

					If lOid.Equals(iOpravnenie.Uzivatel.Oid) Then
						lNajdene = true
						lOpravnenie = iOpravnenie
						Exit For
					End If
				Next


				' Example: two entries exist, both for other users, so lZistene is True and
				' lNajdene is False. Every right becomes False, and OnSaving then throws.
				If lZistene And Not lNajdene Then

					NastavCeleOpravnenie(lOpravnenie, false)
				else If Not lNajdene Then
					If GlobalData.User.AktualnyUzivatel.Rola.VidietLenVlastne Then
					    If GlobalData.User.AktualnyUzivatel.LoginMeno = LogVytvorilLogin Or NovyZaznam Then

							NastavCeleOpravnenie(lOpravnenie, true)
						else
							NastavCeleOpravnenie(lOpravnenie, false)
						End If
					else
						NastavCeleOpravnenie(lOpravnenie, true)
					End If
				End If
				Return lOpravnenie
			End If
		Else
			Return Nothing
		End If
	End Function

	''' <summary>
	''' Sets read, write and delete together to the same value.
	''' </summary>
	Private Sub NastavCeleOpravnenie(lAktualneOpravnenie As Opravnenie, ako As Boolean)
		lAktualneOpravnenie.ReadRecord = ako
		lAktualneOpravnenie.WriteRecord = ako
		lAktualneOpravnenie.DeleteRecord = ako

	End Sub

	Private Shared _fields As FieldsClass

	''' <summary>
	''' Shared and created lazily; it shadows the base Fields so that criteria can name this class's
	''' members.
	''' </summary>
	Public Shared Shadows ReadOnly Property Fields() As FieldsClass
		Get
			If _fields Is Nothing Then _fields = new FieldsClass
			Return _fields
		End Get
	End Property

	''' <summary>
	''' Each property builds an OperandProperty whose name GetNestedName prefixes with the path
	''' passed to the constructor, so the operands also work inside nested criteria.
	''' </summary>
	Public Shadows Class FieldsClass : Inherits PersistentBase.FieldsClass

		public Sub New()
		End Sub

		public Sub New ( propertyName As String )
			MyBase.New(propertyName)
		End Sub

		Public ReadOnly Property ChangedMembers() As OperandProperty
			Get
				Return New OperandProperty(Me.GetNestedName("ChangedMembers"))
			End Get
		End Property

		Public ReadOnly Property ChangedProperties() As OperandProperty
			Get
				Return New OperandProperty(Me.GetNestedName("ChangedProperties"))
			End Get
		End Property

		Public ReadOnly Property NoSave() As OperandProperty
			Get
				Return New OperandProperty(Me.GetNestedName("NoSave"))
			End Get
		End Property

		Public ReadOnly Property LogVytvorilLogin() As OperandProperty
			Get
				Return New OperandProperty(Me.GetNestedName("LogVytvorilLogin"))
			End Get
		End Property

		Public ReadOnly Property LogDatumVytvorenia() As OperandProperty
			Get
				Return New OperandProperty(Me.GetNestedName("LogDatumVytvorenia"))
			End Get
		End Property

		Public ReadOnly Property LogZmenilLogin() As OperandProperty
			Get
				Return New OperandProperty(Me.GetNestedName("LogZmenilLogin"))
			End Get
		End Property

		Public ReadOnly Property LogDatumZmeny() As OperandProperty
			Get
				Return New OperandProperty(Me.GetNestedName("LogDatumZmeny"))
			End Get
		End Property

		Public ReadOnly Property NovyZaznam() As OperandProperty
			Get
				Return New OperandProperty(Me.GetNestedName("NovyZaznam"))
			End Get
		End Property

		Public ReadOnly Property Oznac() As OperandProperty
			Get
				Return New OperandProperty(Me.GetNestedName("Oznac"))
			End Get
		End Property

		Public ReadOnly Property ZoznamZmien() As OperandProperty
			Get
				Return New OperandProperty(Me.GetNestedName("ZoznamZmien"))
			End Get
		End Property

		Public ReadOnly Property ObjektZmeneny() As OperandProperty
			Get
				Return New OperandProperty(Me.GetNestedName("ObjektZmeneny"))
			End Get
		End Property


	End Class

End Class
