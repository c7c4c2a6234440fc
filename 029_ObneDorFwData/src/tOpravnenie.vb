' Represents one access entry that XPO persists. It ties a tUzivatelBase, through the
' uzivatel-opravnenia association, to a tOpravnenieTyp and stores a Pristup value. The effective
' access is computed and never stored: AktualnyPristup returns the own Pristup unless it is
' ePristup.Skupina. In that case SkupinovyPristup looks up the entry of the same type in the
' user's group. Each construction registers a ValidatorOpravnenia with ValidatorGlobal and
' initializes validation with the result.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.oAplikacna), TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe), NazovTabulky("Oprávnenie", "Oprávnenia")>
Public Class tOpravnenie
	Inherits XPObjectObneDor

    ''' <summary>
    ''' Shared Type slots that XPO leaves out of persistence; assigning one changes it for every
    ''' instance.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    Private _uzivatelBase As tUzivatelBase
    Private _typ As tOpravnenieTyp
    Private _pristup As ePristup

    ''' <summary>
    ''' The association name must match the one on the other end of the relation, or XPO cannot pair
    ''' the two sides.
    ''' </summary>
    <Association("uzivatel-opravnenia")>
    Public Property UzivatelBase() As tUzivatelBase
        Get
            Return _uzivatelBase
        End Get
        Set(value As tUzivatelBase)
            SetPropertyValue(Of tUzivatelBase)("UzivatelBase", _uzivatelBase, value)
        End Set
    End Property
    Public Property Typ() As tOpravnenieTyp
        Get
            Return _typ
        End Get
        Set(value As tOpravnenieTyp)
            SetPropertyValue(Of tOpravnenieTyp)("Typ", _typ, value)
        End Set
    End Property
    <DXDisplayName(GetType(tOpravnenie), "FwDataRes", "Pristup", "Prístup")>
    Public Property Pristup() As ePristup
        Get
            Return _pristup
        End Get
        Set(value As ePristup)
            SetPropertyValue(Of ePristup)("Pristup", _pristup, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
		MyBase.New(DirectCast(session, UnitOfWorkSun))
		Dim vValidatorOpr As ValidatorBase
		' The value returned by PridajValidator, not the freshly built ValidatorOpravnenia, is
		' what InitValidator receives.
		vValidatorOpr = ValidatorGlobal.PridajValidator(New ValidatorOpravnenia())
		InitValidator(vValidatorOpr)
	End Sub


	<DXDisplayName(GetType(tOpravnenie), "FwDataRes", "SkupinovyPristup", "Skupinový prístup"), NonPersistent(), ShowInGrid(InGrid.Never)>
	Public ReadOnly Property SkupinovyPristup() As ePristup
		Get
			' Falls back to Zakázané for no user, a user that is not a tUzivatel, a user without
			' Skupina, or a group without a matching entry.
			If UzivatelBase Is Nothing Then
				Return ePristup.Zakázané
			ElseIf TypeOf (UzivatelBase) Is tUzivatel Then
				Dim spolecnyUser As tUzivatel = DirectCast(UzivatelBase, tUzivatel)
				Dim usrSkupina As tUzivatelSkupina = spolecnyUser.Skupina
				If usrSkupina Is Nothing Then Return ePristup.Zakázané
				Dim xpcol As XPCollectionSun = usrSkupina.Opravnenia
				' Needs Typ to be set, because Typ.Oid is read. The filter keeps the group's
				' entries of the same type, and the first match's own Pristup is returned, not its
				' AktualnyPristup.
				xpcol.Filter = CriteriaOperator.Parse("Typ.Oid=?", Typ.Oid)
				If xpcol.Count = 0 Then Return ePristup.Zakázané
				Return DirectCast(xpcol.[Object](0), tOpravnenie).Pristup
			Else
				Return ePristup.Zakázané
			End If
		End Get
	End Property

	<DXDisplayName(GetType(tOpravnenie), "FwDataRes", "AktualnyPristup", "Aktuálny prístup"), NonPersistent(), ShowInGrid(InGrid.Visible)>
	Public ReadOnly Property AktualnyPristup() As ePristup
		Get
			' When Pristup is Skupina and the group holds an entry of the same type with access X,
			' the result is X. Any other Pristup is returned unchanged.
			If Pristup = ePristup.Skupina Then
				Return SkupinovyPristup
			Else
				Return Pristup
			End If
		End Get
	End Property

	Public Overrides ReadOnly Property LogString As String
		Get
			Return String.Empty
		End Get
	End Property

End Class
