' Declares the state of the EditShopPredaj form and two of its routines. InitNakupyShop returns
' early unless NakupySluzba reports the feature on for Uow; otherwise it docks a button at the top
' of the form that opens NakupyVyberDialog for the current ParagonPolozka and Paragon.Organizacia.
' The button reads ParagonPolozka when clicked, so it follows whichever item the form holds at
' that moment. Dispose frees the designer's components before the base form is disposed.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.WindowsFormsSettings
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraLayout

Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Imports Elcomm
Imports Newtonsoft.Json
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Drawing

Imports ObneDor.Fw.Systems

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditShopPredaj
    Inherits bXtraFormEcoSun

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Konštanty a deklarácie"
    Private EditParagonOid As Guid
    Private EditDoklad As tDoklad
    Private Paragon As tParagon
    Private ParagonReferenciaNaPovodny As String
    Private ParagonPolozka As tParagonPol
    Private xpcSklady As XPCollectionSun(Of tSklad)
    Private xpcDphSadzby As XPCollectionSun(Of tDphSadzba)
    Private CancelTlacitko As eCancelTlacitko
    Private ZmenaSkladProgramovo As Boolean
    Private AnimaciaGrid As AnimaciaControls
    Private ObalyChybajuce As String
    Private FarbaBarStaticItem As Color
    Private oZlavyHelperWinOasis As ZlavyHelperWinOasis
    Private UzatvorenieDataChyba As String
    Private PrvokVyhladavac As Control
    Private Zaloha As clsZaloha
    ''' <summary>
    ''' These ReadOnly fields can only be assigned in a constructor or initializer, so they stay
    ''' fixed for the life of the form.
    ''' </summary>
    Private ReadOnly EditMod As eEditModShop
    Private ReadOnly Agenda As String
    Private ReadOnly SpracovanieDoklad As eSpracovanieDoklad
    Private ReadOnly Panel As uPanelGridShopPredaj
    Private ReadOnly UowInyRok As UnitOfWorkEcoSun
    Private boloStlaceneEnterNaMnozstve As Boolean
    Private PelmevexTerazJeUvodnaZlava As Boolean
#End Region

    Private _OknoMod As eOknoMod
    Private _OknoPovolitZatvorenie As Boolean
    Private SkladStaraHodnota As tSklad

    Private Sub InitNakupyShop()
        If Not NakupySluzba.Zapnute(Uow) Then Return
        Dim btnNakupy As New SimpleButton With {.Text = "Nákupy / rezervácie položky", .Dock = DockStyle.Top, .Height = 28}
        Me.Controls.Add(btnNakupy)
        ' BringToFront moves the new button to the top of the z-order, so it is drawn above any
        ' overlapping controls.
        btnNakupy.BringToFront()
        AddHandler btnNakupy.Click, Sub(s As Object, e As EventArgs)
                                        ' With no current item or no SkladKarta, the click does
                                        ' nothing and shows no message.
                                        If ParagonPolozka Is Nothing OrElse ParagonPolozka.SkladKarta Is Nothing Then Return
                                        Try
                                            ' If the right check throws, the Catch below shows its
                                            ' message as a warning and the dialog is not opened.
                                            NakupySluzba.OverPravo(Uow, "FENREVEL_NakupyVyber")
                                            ' Using disposes the modal dialog once ShowDialog
                                            ' returns.
                                            Using dlg As New NakupyVyberDialog(Me.AplikaciaWin, ParagonPolozka, Paragon.Organizacia)
                                                dlg.ShowDialog(Me)
                                            End Using
                                        Catch ex As Exception
                                            Info.Vystraha(ex.Message)
                                        End Try
                                    End Sub
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer added none, and managed cleanup runs only
            ' when disposing is True.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally ensures the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
