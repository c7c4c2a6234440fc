' Describes a physical location of an organization, referenced by Produkt.Umiestnenie, with name,
' street, city, building, floor, office, postal code and country. Its log text is the name.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
Public Class Umiestnenie
    Inherits XPObjectObneDor

    <Key(AutoGenerate:=True)>
    Public Oid As Guid

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' A plain reference with no Association, so Organizacia gets no collection of its locations
    ''' from this field.
    ''' </summary>
    Public Organizacia As Organizacia
    ''' <summary>
    ''' No Size attribute, so the name takes XPO's default length of 100 characters.
    ''' </summary>
    <ShowInGrid(GlobalData.InGrid.Visible)>
    <DisplayName("Názov")>
    Public Nazov As String
    <Size(80)>
    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public Ulica As String
    <Size(50)>
    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public Mesto As String
    <Size(50)>
    <ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Budova As String
    <Size(25)>
    <ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Poschodie As String
    <Size(25)>
    <ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Kancelaria As String
    <ShowInGrid(GlobalData.InGrid.Visible)>
    <DisplayName("PSČ")>
    <Size(6)>
    Public PSC As String
    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public Stat As Stat

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.Nazov
        End Get
    End Property
End Class
End Namespace
