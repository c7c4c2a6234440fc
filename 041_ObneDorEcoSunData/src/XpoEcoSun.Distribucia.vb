' Provides a non-persistent base for records that carry a validity-start date (PlatnostOd), and
' shared lookups that find the record in force on a given date. Both lookups keep only rows whose
' start-date field is on or before the requested date, sort that field descending and fetch one
' row, so the newest qualifying start wins. PlatnyZaznamOdPoslednejZmeny also requires
' PrepocitatOdvodyOd to be set. When nothing qualifies, it falls back to the earliest record that
' matches only the caller's criteria. A shared, lazily built FieldsClass supplies typed criteria
' operands for the date field.
Imports System.Collections.Generic
Imports System.Linq
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports System.ComponentModel

''' <summary>
''' Základna pre dátové triedy v ktorých je možné viesť platnosť od
''' </summary>
<NonPersistent()> _
Public MustInherit Class XpoEcoSunPlatnyOd
    Inherits XpoEcoSun

    ''' <summary>
    ''' Registers a new XpoEcoSunPlatnyOdValidator through ValidatorGlobal.PridajValidator and binds
    ''' the validator that call returns to this object, so every derived record is validated by it.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim oValidator As ValidatorBase
        oValidator = ValidatorGlobal.PridajValidator(New XpoEcoSunPlatnyOdValidator)
        Me.InitValidator(oValidator)
    End Sub

#Region "Properties"

    ''' <summary>
    ''' Backing field for the validity-start date, indexed because the shared lookups filter and
    ''' sort on it.
    ''' </summary>
    Dim _platnostOd As DateTime
    <DXDisplayName(GetType(XpoEcoSunPlatnyOd), "EcoSunDataRes", "PlatnostOd", "PlatnostOd"), Indexed()> _
    Public Property PlatnostOd() As DateTime
        Get
            Return _platnostOd
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("PlatnostOd", _platnostOd, value)
        End Set
    End Property

#End Region

#Region "Shared Methods"

    ''' <summary>
    ''' Finds the latest record of type tabulka whose start-date field is on or before datum,
    ''' narrowed by the optional kriteria. For example, with records starting on day 10 and day 20
    ''' and datum on day 15, the day-20 row is filtered out and the day-10 row is returned. When
    ''' datum precedes every start, the result is Nothing. nazovOd lets a type use a different date
    ''' column, and it defaults to PlatnostOd.
    ''' </summary>
    Public Shared Function PlatnyZaznam(ByVal tabulka As Type, ByVal uow As Session, ByVal datum As DateTime, Optional ByVal kriteria As CriteriaOperator = Nothing, Optional ByVal nazovOd As String = Nothing) As XpoEcoSun
        Dim nazovOdPom As String = "PlatnostOd"
        If Not IsNothing(nazovOd) Then nazovOdPom = nazovOd
        Dim info As XPClassInfo = uow.Dictionary.GetClassInfo(tabulka)
        Dim coll As SortingCollection = New SortingCollection()
        ' The date is passed as a query parameter, so only the field name is formatted into the
        ' criteria text.
        Dim criteria As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}<=?", nazovOdPom), datum)
        If Not IsNothing(kriteria) Then
            ' The caller's criteria are combined with AND, so they can only narrow the date
            ' filter.
            criteria = criteria And kriteria
        End If

        coll.Add(New SortProperty(nazovOdPom, DevExpress.Xpo.DB.SortingDirection.Descending))
        ' Fetches at most one object, excluding deleted ones. Because of the descending sort, that
        ' single row is the newest qualifying start.
        Dim ucastnikPom As ICollection = uow.GetObjects(info, criteria, coll, 1, False, False)
        If ucastnikPom.Count = 0 Then
            Return Nothing
        Else
            ' This cast works only if GetObjects returns a List(Of Object) whose element is an
            ' XpoEcoSun descendant.
            Return CType(CType(ucastnikPom, List(Of Object))(0), XpoEcoSun)
        End If
    End Function

    ''' <summary>
    ''' Same idea as PlatnyZaznam, but only rows with PrepocitatOdvodyOd set count as a change.
    ''' nazovOd has no default here, so callers must name the date field.
    ''' </summary>
    Public Shared Function PlatnyZaznamOdPoslednejZmeny(ByVal tabulka As Type, ByVal uow As Session, ByVal datum As DateTime, Optional ByVal kriteria As CriteriaOperator = Nothing, Optional ByVal nazovOd As String = Nothing) As XpoEcoSun
        Dim info As XPClassInfo = uow.Dictionary.GetClassInfo(tabulka)
        Dim coll As SortingCollection = New SortingCollection()
        ' Both conditions are in one parsed expression, so a row must start on or before datum and
        ' also have PrepocitatOdvodyOd filled in.
        Dim criteria As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0} <= ? AND PrepocitatOdvodyOd IS NOT NULL", nazovOd), datum)
        If Not IsNothing(kriteria) Then
            criteria = criteria And kriteria
        End If

        coll.Add(New SortProperty(nazovOd, DevExpress.Xpo.DB.SortingDirection.Descending))
        Dim zaznamPom As ICollection = uow.GetObjects(info, criteria, coll, 1, False, False)
        If zaznamPom.Count = 0 Then
            ' Fallback when no change qualifies. It ignores both the date and the
            ' PrepocitatOdvodyOd condition and returns the earliest record matching only kriteria.
            ' With kriteria Nothing, that is the earliest record of the whole type.
            Dim coll2 As SortingCollection = New SortingCollection()
            coll2.Add(New SortProperty(nazovOd, DevExpress.Xpo.DB.SortingDirection.Ascending))
            zaznamPom = uow.GetObjects(info, kriteria, coll2, 1, False, False)
            If zaznamPom.Count = 0 Then
                Return Nothing
            Else
                Return CType(CType(zaznamPom, List(Of Object))(0), XpoEcoSun)
            End If
        Else
            Return CType(CType(zaznamPom, List(Of Object))(0), XpoEcoSun)
        End If
    End Function

#End Region

#Region "Fields"
    ''' <summary>
    ''' Created on first access and then reused. Shadows hides the base class's Fields, so code
    ''' typed against this class sees PlatnostOd.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields() As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    Shared _Fields As FieldsClass

    ''' <summary>
    ''' Builds criteria operands for this class's fields. The constructor taking propertyName lets
    ''' the field paths be prefixed when this class is reached through a reference.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits ObneDor.Fw.Data.XPObjectBase.FieldsClass

        Public Const PlatnostOdFieldName As String = "PlatnostOd"

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub


        Public ReadOnly Property PlatnostOd() As OperandProperty
            Get
                ' Each call returns a new operand whose name passes through GetNestedName, so a
                ' nested instance yields a dotted path instead of the bare field name.
                Return New OperandProperty(GetNestedName(PlatnostOdFieldName))
            End Get
        End Property
    End Class
#End Region
End Class
