' Stores one activation record as an XPO persistent object: the organization it belongs to, which
' organization and user performed it, when and why, and the key, hash, module list, network and
' origin details captured for it. Rows get a generated Guid key on save, and LogString gives a
' short identifier for logs.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.ESW

Public Class Aktivacia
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
    ''' Two separate associations point to Organizacia, so the organization class holds two distinct
    ''' collections, one per association name, and setting one field leaves the other unset.
    ''' </summary>
    <Association("Org-Aktivacie")>
    <ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Organizacia As VTZ.Organizacia

    <DisplayName("WebAktivoval")>
    <Association("Deal-Aktivacie")>
    <ShowInGrid(GlobalData.InGrid.Hidden)>
    Public AktivovalOrg As VTZ.Organizacia

    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public DatumAktivacie As Date

    <DisplayName("AktUžívateľ")>
    Public AktivovalUzivatel As ObneDor.System.Uzivatel

    <ShowInGrid(GlobalData.InGrid.Visible)>
    <Size(50)>
    Public DovodAktivacie As String

    <ShowInGrid(GlobalData.InGrid.Visible)>
    <Size(23)>
    Public ID As String

    <ShowInGrid(GlobalData.InGrid.Visible)>
    <Size(6)>
    Public Kluc As String

    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public LAN As Integer

    <ShowInGrid(GlobalData.InGrid.Visible)>
    <Size(2)>
    Public Typ As String

    <ShowInGrid(GlobalData.InGrid.Visible)>
    <Size(3)>
    Public Odkial As String

    <ShowInGrid(GlobalData.InGrid.Visible)>
    <Size(4)>
    Public DiskFirma As String

    <ShowInGrid(GlobalData.InGrid.Visible)>
    <Size(12)>
    Public Aplikacia As String

    <ShowInGrid(GlobalData.InGrid.Visible)>
    <Size(32)>
    Public Hash As String

    <ShowInGrid(GlobalData.InGrid.Visible)>
    <DisplayName("Moduly")>
    <Size(-1)>
    Public Moduly As String

    <ShowInGrid(GlobalData.InGrid.Visible)>
    <Size(15)>
    Public IPAdresa As String

    <ShowInGrid(GlobalData.InGrid.Visible)>
    Public Potvrdenie As PotvrdenieAktivacie


    ''' <summary>
    ''' String.Concat treats Nothing as empty, so ID "A1" with no Kluc gives "A1, ".
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Concat(ID, ", ", Kluc)
        End Get
    End Property


End Class
End Namespace
