' Records one registered software item of an organization: program identifier, employee and LAN
' counts, prices, acquisition and contract data, retirement date, reason and description, and
' several status flags. It links to its organization through the "Kontakt-ESW" association, whose
' collection side lives on Organizacia.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
Public Class EvidovanySW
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
    ''' The association name must match the one on the Organizacia side exactly, or XPO cannot pair
    ''' the two ends.
    ''' </summary>
    <Association("Kontakt-ESW")>
    <ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Organizacia As Organizacia

    <ShowInGrid(GlobalData.InGrid.Visible)>
    <Size(10)>
    Public IdProgram As String

    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public PocetZam As Integer

    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public PocetLAN As Integer

    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public Uctovna As Boolean

    <ShowInGrid(GlobalData.InGrid.Visible)>
    <Size(40)>
    Public Nazov As String

    <ShowInGrid(GlobalData.InGrid.Visible)>
    <Size(7)>
    Public Skratka As String

    <ShowInGrid(GlobalData.InGrid.Visible)>
    <Size(1)>
    Public Druh As String

    <ShowInGrid(GlobalData.InGrid.Visible)>
    <Size(5)>
    Public Skupina As String

    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public Cena As Decimal

    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public CenaUP As Decimal

    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public DatumNadobudnutia As Date

    ''' <summary>
    ''' Without a Size attribute the column gets XPO's default string length of 100 characters.
    ''' </summary>
    <ShowInGrid(GlobalData.InGrid.Hidden)>
    Public CisloZmluvy As String

    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public DatumVyradenia As Date

    ''' <summary>
    ''' Stored as a plain integer code, not as a reference to the DovodVyradenia lookup, so no
    ''' foreign key checks the value.
    ''' </summary>
    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public DovodVyradenia As Integer

    <ShowInGrid(GlobalData.InGrid.Hidden)>
    <Size(100)>
    Public PopisVyradenia As String

    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public UP As Boolean

    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public Podpora As Boolean

    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public Vyradeny As Boolean

    <ShowInGrid(GlobalData.InGrid.Visible)>
    <Size(30)>
    Public SerioveCislo As String

    <ShowInGrid(GlobalData.InGrid.Visible)>
    <Size(20)>
    Public DKP As String

    <ShowInGrid(GlobalData.InGrid.Hidden)>
    <Size(15)>
    Public Technik As String

    ''' <summary>
    ''' Unlimited size maps to a large text column, so notes have no length cap.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Poznamka As String

End Class
End Namespace
