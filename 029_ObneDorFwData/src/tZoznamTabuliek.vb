' Maps a code-list record describing one table: its short and full names, a record count, an
' application string, a yearly flag, a display name and a ZachovatPriCisteni setting.
' DajClassInfoTabulky turns TableFullName into XPO class metadata by looking the name up in the
' project's assembly. DajTypTabulky reads the CLR type from that result. Both return Nothing when
' the name is empty or the lookup fails.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.Nedefinovana)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
<NazovTabulky("ZoznamTabuliek", "ZoznamTabuliek")>
Public Class tZoznamTabuliek
    Inherits XPObjectObneDor

    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Construction requires the project's UnitOfWorkSun rather than a plain Session.
    ''' </summary>
    Public Sub New(session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Returns Nothing, not an empty string, so any code reading LogString here must handle
            ' a null text.
            Return Nothing
        End Get
    End Property


    Private _tabulka As String
    Public Property Tabulka() As String
        Get
            Return _tabulka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Tabulka), _tabulka, value)
        End Set
    End Property

    Private _TableFullName As String
    Public Property TableFullName() As String
        Get
            Return _TableFullName
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(TableFullName), _TableFullName, value)
        End Set
    End Property

    Public Function DajTypTabulky() As Type
        ' The null-conditional ?. passes Nothing through when no class info was found, instead of
        ' throwing.
        Return DajClassInfoTabulky()?.ClassType
    End Function

    Public Function DajClassInfoTabulky() As XPClassInfo
        ' When TableFullName.IsEmpty reports an empty name there is nothing to look up, and the
        ' caller gets Nothing.
        If Me.TableFullName.IsEmpty Then Return Nothing

        ' Uses the assembly name reported by My.Application.Info, and GetClassInfo looks up
        ' TableFullName within that assembly.
        Dim Namespace1 = My.Application.Info.AssemblyName
        Dim ClassInfo As XPClassInfo = Nothing

        ' Any exception from the lookup is swallowed and ClassInfo stays Nothing, so an unknown
        ' name and a failed call look the same to callers.
        Try
            ClassInfo = Uow.GetClassInfo(Namespace1, Me.TableFullName)
        Catch ex As Exception

        End Try

        Return ClassInfo
    End Function


    ''' <summary>
    ''' The record count is held as a Double, not an integer type.
    ''' </summary>
    Private _pocetZaznamov As Double
    Public Property PocetZaznamov() As Double
        Get
            Return _pocetZaznamov
        End Get
        Set(ByVal value As Double)
            SetPropertyValue(NameOf(PocetZaznamov), _pocetZaznamov, value)
        End Set
    End Property

    Private _aplikacia As String
    <Size(100)>
    Public Property Aplikacia() As String
        Get
            Return _aplikacia
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Aplikacia), _aplikacia, value)
        End Set
    End Property


    Private _jeRocna As Boolean
    Public Property JeRocna() As Boolean
        Get
            Return _jeRocna
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(JeRocna), _jeRocna, value)
        End Set
    End Property

    Private _nazov As String

    Public Property Nazov() As String

        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    Private _zachovatPriCisteni As eZachovat
    Public Property ZachovatPriCisteni() As eZachovat
        Get
            Return _zachovatPriCisteni
        End Get
        Set(ByVal value As eZachovat)
            SetPropertyValue(NameOf(ZachovatPriCisteni), _zachovatPriCisteni, value)
        End Set
    End Property


End Class
