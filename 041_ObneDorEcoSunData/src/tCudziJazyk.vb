' Defines a persistent XPO code-list record for the EcoSun application. The class attributes mark
' it as a Ciselnik table with singular and plural captions. Its three text columns are written
' through SetPropertyValue, and LogString reports the CudziJazyk text.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports System.ComponentModel
<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), NazovTabulky("Cudzí jazyk", "Cudzie jazyky")>
Public Class tCudziJazyk : Inherits Data.XpoEcoSun

        Public Sub New(ByVal session As DevExpress.Xpo.Session)
            ' CType throws InvalidCastException when the session is another Session type, and a
            ' Nothing session passes through as Nothing.
            MyBase.New(CType(session, UnitOfWorkEcoSun))
        End Sub

        Private _cudziJazykKod As String

    ''' <summary>
    ''' Size(2) caps the mapped column at two characters.
    ''' </summary>
    <Size(2)>
    <ShowInGrid(InGrid.Show), DXDisplayName(GetType(tCudziJazyk), "EcoSunDataRes", "CudziJazykKod", "Cudzí jazyk kód")>
    Public Property CudziJazykKod As String
        Get
            Return _cudziJazykKod
        End Get
        Set(ByVal value As String)
            ' SetPropertyValue assigns the backing field by reference and raises the change
            ' notification XPO uses to mark the object as modified; the other setters here follow
            ' the same pattern.
            SetPropertyValue(Of String)(NameOf(CudziJazykKod), _cudziJazykKod, value)
        End Set
    End Property

        Private _cudziJazyk As String
        <ShowInGrid(InGrid.Show), DXDisplayName(GetType(tCudziJazyk), "EcoSunDataRes", "CudziJazyk", "Cudzí jazyk")>
        Public Property CudziJazyk As String
            Get
                Return _cudziJazyk
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)(NameOf(CudziJazyk), _cudziJazyk, value)
            End Set
        End Property
        Private _cudziJazykEn As String
        <DXDisplayName(GetType(tCudziJazyk), "EcoSunDataRes", "CudziJazykEn", "CudziJazykEn")>
        Public Property CudziJazykEn As String
            Get
                Return _cudziJazykEn
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)(NameOf(CudziJazykEn), _cudziJazykEn, value)
            End Set
        End Property


    ''' <summary>
    ''' Returns Nothing until CudziJazyk has been set.
    ''' </summary>
    <DXDisplayName(GetType(tCudziJazyk), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return CudziJazyk
        End Get
    End Property
End Class
