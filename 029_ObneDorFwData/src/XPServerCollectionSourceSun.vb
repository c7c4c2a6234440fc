' Extends XPO's server-mode collection source so that its fixed filter is built from two parts
' joined with AND. The fixed part is kept in FixCriteriaOdlozene and the overview part in
' PrehladFixCriteria. Setting either part recomputes the combined base filter and then passes this
' source to GlobalData.SetSecurityCriteria. A reentrancy flag stops nested assignments made during
' that step from combining again. The remaining members expose the source, its session and its
' criteria through IXpoCollectionSun.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.AppCode
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.BusinessObjects.Modelovanie

''' <summary>
''' Zjednodušené rozšírenie XPServerCollectionSource
''' 1. implementuje IXpoCollectionSun, t.z. jednoduchšie icollectionsource.Criteria = criteriacollection 
''' 2. dynamicky nastavuje fixCriteria - teda fixcriteria sa nastavujú dvomi časťami (fix a prehľad).
''' </summary>
''' <remarks></remarks>
Public Class XPServerCollectionSourceSun
       Inherits XPServerCollectionSource
       Implements IXpoCollectionSun

       Public Property NazovKolekcie As String = String.Empty
       Public DisplayablePropertiesSun As String = String.Empty
       Public TypZobrazenejAgendy As String = String.Empty
       Public Sub New()
       End Sub
       ''' <summary>
       ''' Searches this source's class with the given criteria. The result is cast to
       ''' XPObjectObneDor, so a match of another type throws InvalidCastException.
       ''' </summary>
       Public Function NajdiObjekt(Criteria As CriteriaOperator) As XPObjectObneDor Implements IXpoCollectionSun.NajdiObjekt
           Return CType(Me.Session.FindObject(Me.ObjectClassInfo, Criteria), XPObjectObneDor)
       End Function
       Public Sub New(ByVal session As Session,
                      ByVal objectClassInfo As XPClassInfo,
                      ByVal fixedFilterCriteria As CriteriaOperator)
           MyBase.New(session, objectClassInfo, fixedFilterCriteria)
           ' Assigning through the overloaded property, not only through MyBase.New, runs the
           ' combining setter. That records the fixed part and joins it with the overview part.
           Me.FixedFilterCriteria = fixedFilterCriteria

       End Sub
       Public Sub New(ByVal session As Session, ByVal objectClassInfo As XPClassInfo)
           MyBase.New(session, objectClassInfo)
           Me.FixedFilterCriteria = FixedFilterCriteria

       End Sub

       Public Sub New(ByVal session As Session, ByVal objectType As Type, ByVal fixedFilterCriteria As CriteriaOperator, Optional allowCRUD As Boolean = False)
           MyBase.New(session, objectType, fixedFilterCriteria)
           Me.FixedFilterCriteria = fixedFilterCriteria
           If allowCRUD Then
               ' BeginInit/EndInit hold back the source's reaction to the three Allow flags until
               ' all are set. With allowCRUD False the flags keep their base defaults.
               DirectCast(Me, ISupportInitialize).BeginInit()
               Try
                   AllowNew = True
                   AllowEdit = True
                   AllowRemove = True
               Finally
                   DirectCast(Me, ISupportInitialize).EndInit()
               End Try
           End If
       End Sub
       Public Sub New(ByVal session As Session, ByVal objectType As Type)
           MyBase.New(session, objectType)
           ' Nothing still goes through the setter, so FixCriteriaOdlozene becomes Nothing and the
           ' combined filter equals the overview part alone.
           Me.FixedFilterCriteria = Nothing

       End Sub
       Public Sub New(ByVal session As Session, ByVal objectType As Type, nofixfilter As Boolean)
           MyBase.New(session, objectType)
           ' Set before the filter so the value is already in place when the setter hands this
           ' source to GlobalData.SetSecurityCriteria.
           iNoSecurity = nofixfilter
           Me.FixedFilterCriteria = Nothing

       End Sub
       Public Overridable Sub FiltrujRok(rok As Object)

       End Sub

       ''' <summary>
       ''' True while either setter is combining parts and calling GlobalData.SetSecurityCriteria.
       ''' Nested FixedFilterCriteria assignments then only write the base value, and nested
       ''' iPrehladFixCriteria assignments are ignored.
       ''' </summary>
       Dim NastavujemFixedFilterCriteria As Boolean = False
       Public Overloads Property FixedFilterCriteria As CriteriaOperator
           Get
               Return MyBase.FixedFilterCriteria
           End Get
           Set(value As CriteriaOperator)
               ' The raw value is written first, so the base holds at least the fixed part if
               ' combining fails. During a nested call this line is the setter's only effect.
               MyBase.FixedFilterCriteria = value

               ' ak je to Orphaned Owner tak fixcriteria nemozme meniť
               If Not NastavujemFixedFilterCriteria Then
                   Try
                       ' Example: value [Rok]=2020 with PrehladFixCriteria [Stav]=1 gives
                       ' ([Rok]=2020) And ([Stav]=1). If one side is Nothing, Combine returns the
                       ' other one alone.
                       MyBase.FixedFilterCriteria = SpojFixAPrehladCriteria(value, PrehladFixCriteria)

                   Catch ex As Exception

                   End Try
                   NastavujemFixedFilterCriteria = True
                   ' Kept separately because the base property only holds the combined result, and
                   ' a later change of the overview part must be recombined with this fixed part.
                   FixCriteriaOdlozene = value
                   GlobalData.SetSecurityCriteria(Me)

                   NastavujemFixedFilterCriteria = False
               End If
           End Set
       End Property

       Public Property FixCriteriaOdlozene As CriteriaOperator
       Public Overloads Property PrehladFixCriteria As CriteriaOperator
       Public Overloads Property iPrehladFixCriteria As CriteriaOperator Implements IXpoCollectionSun.iPrehladFixCriteria
           Get
               Return PrehladFixCriteria
           End Get
           Set(value As CriteriaOperator)
               ' While the guard is set, the assignment is dropped entirely and PrehladFixCriteria
               ' keeps its old value.
               If Not NastavujemFixedFilterCriteria Then
                   NastavujemFixedFilterCriteria = True
                   PrehladFixCriteria = value
                   ' ak je to Orphaned Owner tak fixcriteria nemozme meniť
                   Try
                       ' This mirrors the FixedFilterCriteria setter: the new overview part is
                       ' joined with the stored fixed part, not with the current combined filter,
                       ' so the overview part is never ANDed in twice.
                       MyBase.FixedFilterCriteria = SpojFixAPrehladCriteria(FixCriteriaOdlozene, value)
                   Catch ex As Exception

                   End Try
                   GlobalData.SetSecurityCriteria(Me)

                   NastavujemFixedFilterCriteria = False
               End If
           End Set
       End Property

       Private Function SpojFixAPrehladCriteria(Fix As CriteriaOperator, Prehlad As CriteriaOperator) As CriteriaOperator
           Return GroupOperator.Combine(GroupOperatorType.And, Fix, Prehlad)
       End Function

       Private Sub InitSecurityCriteria(theCriteria As CriteriaOperator)
           ' nasetuje fixcriteria pre danú kolekciu
           iFixCriteria = theCriteria
       End Sub

       Public Sub Recykluj(Optional Criteria As CriteriaOperator = Nothing) Implements IXpoCollectionSun.Recykluj
       End Sub
       Public Function DajRecyklovanyAleboNovy(Optional clsinfo As XPClassInfo = Nothing) As XPObjectObneDor Implements IXpoCollectionSun.DajRecyklovanyAleboNovy
           Return Nothing
       End Function

       Public Property Recyklovane As List(Of XPObjectObneDor) Implements IXpoCollectionSun.Recyklovane

       Public Property iSecurityOn As Boolean = False Implements IXpoCollectionSun.iSecurityOn
       Public Property iFixCriteria As CriteriaOperator Implements IXpoCollectionSun.iFixCriteria
       Public Property iNoSecurity As Boolean = False Implements IXpoCollectionSun.iNoSecurity
       Public Property iCriteria As CriteriaOperator Implements IXpoCollectionSun.iCriteria
           Get
               ' Through the interface, criteria mean the fixed part. Assigning here replaces
               ' FixCriteriaOdlozene and recombines it with the overview part.
               Return FixedFilterCriteria
           End Get
           Set(Value As CriteriaOperator)
               FixedFilterCriteria = Value
           End Set

       End Property

       Public Property iTypZobrazenejAgendy As String Implements IXpoCollectionSun.iTypZobrazenejAgendy
           Get
               Return TypZobrazenejAgendy
           End Get
           Set(Value As String)
               ' ToString on a String returns the same string, and a Nothing value throws
               ' NullReferenceException here.
               TypZobrazenejAgendy = Value.ToString
           End Set
       End Property

       Public ReadOnly Property iObjectClassInfo As XPClassInfo Implements IXpoCollectionSun.iObjectClassInfo
           Get
               Return ObjectClassInfo
           End Get
       End Property
       Public ReadOnly Property iSession As Session Implements IXpoCollectionSun.iSession
           Get
               Return Session
           End Get
       End Property

       Public Property iOldFilter As CriteriaOperator Implements IXpoCollectionSun.iOldFilter
   End Class
