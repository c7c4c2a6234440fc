Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
''' <summary>
''' Contact entry attached to a task.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Kontaktné údaje", "Kontaktné údaje"), ObrazokTabulky("users1"), TypTabulky(TypTabulkyAttribute.Ciselnik.Bezny)>
Public Class tKontaktInfo
    Inherits XpoEcoSun
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type
    Public Property TypKontaktInfo As eTypKontaktInfo
    Public Property RucneZadane As Boolean
    Public Property OidsKI As String
    Public Property Popis As String
    ''' <summary>
    ''' The association name must match the one on tUloha's collection.
    ''' </summary>
    <Association("Uloha-KontaktInfo")>
    Public Property Uloha As tUloha
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here or place it only when the IsLoading property is false.
    End Sub
End Class
