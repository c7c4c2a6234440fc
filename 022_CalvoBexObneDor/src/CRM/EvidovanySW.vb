' Persistent record of one software installation, tied to an organisation through the
' "Kontakt-ESW" association. It holds the program's identity, employee and LAN counts, prices,
' acquisition and retirement data, and several flags. Unlike the other classes it declares public
' fields instead of properties. XPO still persists these fields, but assignments to them bypass
' SetPropertyValue, so no per-property change notification is raised.
Imports DevExpress.Xpo

Namespace CRM

    Public Class EvidovanySW
        Inherits XPObjectObneDor

#Region "Properties"
        ''' <summary>
        ''' Key(True) makes XPO generate this Guid key on first save.
        ''' </summary>
        <Key(True)> _
        Public Oid As Guid
        <Association("Kontakt-ESW"), ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public Organizacia As Organizacia

        <Size(10), ShowInGrid(GlobalData.InGrid.Visible)> _
        Public IdProgram As String

        <ShowInGrid(GlobalData.InGrid.Visible)> _
        Public PocetZam As Integer

        <ShowInGrid(GlobalData.InGrid.Visible)> _
        Public PocetLAN As Integer

        <ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Uctovna As Boolean

        <Size(40), ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Nazov As String

        <ShowInGrid(GlobalData.InGrid.Visible), Size(7)> _
        Public Skratka As String

        ''' <summary>
        ''' This is a single-character column.
        ''' </summary>
        <Size(1), ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Druh As String

        <ShowInGrid(GlobalData.InGrid.Visible), Size(5)> _
        Public Skupina As String

        <ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Cena As Decimal

        <ShowInGrid(GlobalData.InGrid.Visible)> _
        Public CenaUP As Decimal

        <ShowInGrid(GlobalData.InGrid.Visible)> _
        Public DatumNadobudnutia As DateTime

        ''' <summary>
        ''' No Size attribute is given, so the column gets XPO's default string length of 100.
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public CisloZmluvy As String

        <ShowInGrid(GlobalData.InGrid.Visible)> _
        Public DatumVyradenia As DateTime

        <ShowInGrid(GlobalData.InGrid.Visible)> _
        Public DovodVyradenia As Integer

        <Size(100), ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public PopisVyradenia As String

        <ShowInGrid(GlobalData.InGrid.Visible)> _
        Public UP As Boolean

        <ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Podpora As Boolean

        <ShowInGrid(GlobalData.InGrid.Visible)> _
        Public Vyradeny As Boolean

        <Size(30), ShowInGrid(GlobalData.InGrid.Visible)> _
        Public SerioveCislo As String

        <Size(20), ShowInGrid(GlobalData.InGrid.Visible)> _
        Public DKP As String

        <Size(15), ShowInGrid(GlobalData.InGrid.Hidden)> _
        Public Technik As String

        ''' <summary>
        ''' Unlimited maps to a large text column with no length cap.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)> _
        Public Poznamka As String

#End Region

        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

#Region "ObjectProperties"
        ''' <summary>
        ''' Returns an empty string, so this object contributes no identifying text.
        ''' </summary>
        Public Overrides ReadOnly Property LogString() As String
            Get
                Return ""
            End Get
        End Property
#End Region

    End Class


End Namespace
