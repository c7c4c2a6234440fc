' Persistent task record that links a product, users, an activity type, a state, a category, a
' project, an organization and a workplace, with an optional parent task and aggregated subtasks,
' history and attachments. Calculated properties find the task's project and organization by
' checking its own references and then walking up the parent chain. Another computes days overdue
' from the deadline date. Priority defaults to normal for new objects.
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata

Namespace BelreZo.ObneDor.VTZ
Public Class Uloha
    Inherits ObneDor.XPObjectObneDor

    <Key(True)> Public Oid As Guid
    <ShowInGrid(GlobalData.InGrid.Hidden), DisplayName("Produkt")> Public Produkt As Produkt
    <ShowInGrid(), Size(20), DisplayName("Číslo úlohy")> Public CisloUlohy As String
    <ShowInGrid(), Size(100), DisplayName("Zadanie úlohy")> Public Popis As String

    Public Vytvoril As ObneDor.System.Uzivatel
    <ShowInGrid(), DisplayName("Dátum vytvorenia")> Public DatumVytvorenia As Date
    <DisplayName("Zodpovedný")> Public Zodpovedny As ObneDor.System.Uzivatel
    <ShowInGrid(), DisplayName("Termín")> Public TerminDokoncenia As Date
    <ShowInGrid(), DisplayName("Termín do")> Public TerminDokonceniaDo As Date
    <DisplayName("Plán.aktivita")> Public PlanAktivita As TypAktivity
    <ShowInGrid(GlobalData.InGrid.Hidden), Size(50), DisplayName("Popis plán.aktivity")> Public PopisPlanAktivity As String
    Public Stav As StavUlohy
    <ShowInGrid(), DisplayName("Hotové %")> Public HotovePercent As Integer
    <ShowInGrid(), DisplayName("Dokončené")> Public Dokoncene As Boolean
    <ShowInGrid> Public Priorita As EnumPriorita
    Public Precitane As Boolean = False
    <DisplayName("Kat.úlohy")> Public KategoriaUlohy As KategoriaUlohy
    Public TypUlohy As EnumTypUlohy

    Public Pripomienka As String
    Public Umiestnenie As String
    Public CelyDen As Boolean
    Public Opakovanie As String
    Public StavSchodzky As Integer
    Public TypSchodzky As Integer
    Public Label As Integer

    Public AktivnaPripomienka As Boolean = False
    <Size(-1)> Public Poznamka As String
    <Association("Projekt-Uloha", GetType(ObneDor.VTZ.Projekt)), Persistent("Projekt")> Public aProjekt As Projekt
    ''' <summary>
    ''' Parent end of the Uloha-uloha self association; PodUlohy is the matching collection of
    ''' children.
    ''' </summary>
    <ShowInGrid(GlobalData.InGrid.Hidden), Association("Uloha-uloha", GetType(Uloha)), DisplayName("Nadúloha")> Public HlavnaUloha As Uloha
    <Association("Kontakt-Uloha", GetType(VTZ.Organizacia))> Public Kontakt As VTZ.Organizacia
    <ShowInGrid(GlobalData.InGrid.Hidden), Association("Prevadzka-Uloha"), DisplayName("Prevádzka")> Public Prevadzka As VTZ.Prevadzka

#Region "Ctors"
    Public Sub New()
        MyBase.New()
        Priorita = EnumPriorita.Normálna
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
#End Region

#Region "Collections"

    ''' <summary>
    ''' Aggregated, so subtasks are deleted together with this task; the cast succeeds only when the
    ''' base class creates its collections as XPCollectionSun.
    ''' </summary>
    <Association("Uloha-uloha", GetType(Uloha)), Aggregated> Public ReadOnly Property PodUlohy As XPCollectionSun
        Get
            Return CType(GetCollection("PodUlohy"), XPCollectionSun)
        End Get
    End Property

    <Aggregated, Association("Uloha-Historia", GetType(Aktivita))> Public ReadOnly Property Historia As XPCollectionSun
        Get
            Return CType(GetCollection("Historia"), XPCollectionSun)
        End Get
    End Property

#End Region

#Region "Calculated Properties"

    ''' <summary>
    ''' Strips the time of day from the deadline and subtracts that midnight from today, giving
    ''' whole days late: a deadline on the 10th at 15:00 viewed on the 12th gives 2, and a future
    ''' deadline gives a negative number.
    ''' </summary>
    <ShowInGrid(), DisplayName("Omeškanie")> Public ReadOnly Property Omeskanie As Integer
        Get
            Return CInt(Today.Subtract(TerminDokoncenia.Subtract(TerminDokoncenia.TimeOfDay)).TotalDays)
        End Get
    End Property
    ''' <summary>
    ''' The task's own project comes first; otherwise it uses the parent task's Projekt, which
    ''' recurses up the chain until some ancestor has one, and returns Nothing when none does.
    ''' </summary>
    <ShowInGrid(GlobalData.InGrid.Hidden)> Public ReadOnly Property Projekt As VTZ.Projekt
        Get
            Dim pom As Object = Nothing

            If Not aProjekt Is Nothing Then
                pom = aProjekt
            ElseIf Not HlavnaUloha Is Nothing Then
                pom = HlavnaUloha.Projekt
            End If
            Return pom
        End Get
    End Property
    ''' <summary>
    ''' Checked in order: direct contact, the workplace's contact, the own project's contact, then
    ''' the parent task's Organizacia recursively; the first non-null wins, and Nothing is returned
    ''' when all are empty.
    ''' </summary>
    Public ReadOnly Property Organizacia As ObneDor.VTZ.Organizacia
        Get
            Dim obj As Object = Nothing

            If Not Kontakt Is Nothing Then
                obj = Kontakt
            ElseIf Not Me.Prevadzka Is Nothing Then
                obj = Me.Prevadzka.Kontakt
            ElseIf Not aProjekt Is Nothing Then
                obj = aProjekt.Kontakt
            ElseIf Not HlavnaUloha Is Nothing Then
                obj = HlavnaUloha.Organizacia
            End If
            Return obj

        End Get
    End Property
#End Region

    <Association("Uloha-Prilohy", GetType(Priloha)), Aggregated()> Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            Return CType(GetCollection("Prilohy"), XPCollectionSun)
        End Get

    End Property
    Protected Overrides Sub GetPropertyError(propertyName As String, ByVal info As DevExpress.XtraEditors.DXErrorProvider.ErrorInfo)

    End Sub



    Private Function IsEmailCorrect(email As String) As Boolean
        Return Not (email IsNot Nothing AndAlso email.IndexOf("@") < 1)
    End Function

    Public Overrides ReadOnly Property LogString As String
        Get
            Return CisloUlohy & ", " & Popis
        End Get
    End Property

    ''' <summary>
    ''' XPO calls this only for newly created objects, so loaded tasks keep their stored priority
    ''' while new ones made through the session constructor start as normal.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        Me.Priorita = EnumPriorita.Normálna
    End Sub

End Class
End Namespace
