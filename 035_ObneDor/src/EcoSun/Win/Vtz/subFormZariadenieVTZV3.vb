' A panel that edits one device record and manages its main picture: it shows a preview, lets the
' user pick an image file, and swaps the old picture for a new one inside the edit unit of work.
' The public overloads, one per device kind, pass a getter and a setter lambda to one private
' initializer, which stores them in fields. Preview refresh and picture assignment both read those
' fields. Until the initializer has run, AddImage_Click returns early and the preview refresh
' yields Nothing. The panel also re-raises change events from its editors and keeps the preview
' item's bottom padding aligned with a check box.
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Vtz
Public Class subFormZariadenieVTZV3
    Inherits Fw.Win.bPanelData
#Region "Varables"
    ''' <summary>
    ''' These four events forward child-control events with the original sender and arguments, so
    ''' handlers see the editor or button that fired.
    ''' </summary>
    Public Event ZmenaDruhuElektrickehoZariadenia(ByVal sender As Object, ByVal e As EventArgs)
    Public Event ZmenaOrganizacie(ByVal sender As Object, ByVal e As EventArgs)
    Public Event TlacidloHarmonogramPrehliadok(ByVal sender As Object, ByVal e As EventArgs)
    Public Event ZmenaPrevadzky(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' The device being edited; it stays Nothing until InicializujHlavnyObrazok runs, and the click
    ''' guard depends on that.
    ''' </summary>
    Private _editObjectZariadenie As tZariadenie
    Private _nacitajHlavnyObrazok As Func(Of tObrazok)
    ''' <summary>
    ''' Holds the wrapped setter built in the initializer, which detaches a picture from its gallery
    ''' link before assigning it, not the raw setter passed in.
    ''' </summary>
    Private _nastavHlavnyObrazok As Action(Of tObrazok)
    Private _editUnitOfWork As Fw.Data.UnitOfWorkSun
    Private _obrazokZariadeniaNahladu As tObrazok
    ''' <summary>
    ''' Reentrancy flag for ZarovnajSpodnyOkrajNahladu, because changing padding raises Layout
    ''' again.
    ''' </summary>
    Private _zarovnavamNahladObrazka As Boolean
#End Region
#Region "Properties"
    ''' <summary>
    ''' Hidden from the designer; its private setter also pushes the picture into the preview
    ''' control, so assigning it refreshes what is shown.
    ''' </summary>
    <ComponentModel.Browsable(False)> _
    <ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property ObrazokZariadeniaNahladu() As tObrazok
        Get
            Return _obrazokZariadeniaNahladu
        End Get
        Private Set(ByVal obrazok As tObrazok)
            _obrazokZariadeniaNahladu = obrazok
            NahladHlavnehoObrazka1.ZobrazObrazok(obrazok)
        End Set
    End Property
#End Region
#Region "Public Methods"
    ''' <summary>
    ''' Each typed overload passes a getter and a setter for that type's ObrazokZariadenia. The
    ''' getter uses ?. so a Nothing device reads as no picture.
    ''' </summary>
    Public Sub InicializujHlavnyObrazok(ByVal editObjectZariadenie As tVtzZariadenieDraha,
                                        ByVal editUnitOfWork As Fw.Data.UnitOfWorkSun,
                                        ByVal mozeVybratObrazok As Boolean)
        InicializujHlavnyObrazok(editObjectZariadenie,
                                 editUnitOfWork,
                                 mozeVybratObrazok,
                                 Function() editObjectZariadenie?.ObrazokZariadenia,
                                 Sub(obrazok) editObjectZariadenie.ObrazokZariadenia = obrazok)
    End Sub
    Public Sub InicializujHlavnyObrazok(ByVal editObjectZariadenie As tVtzZariadenieElektricke,
                                        ByVal editUnitOfWork As Fw.Data.UnitOfWorkSun,
                                        ByVal mozeVybratObrazok As Boolean)
        InicializujHlavnyObrazok(editObjectZariadenie,
                                 editUnitOfWork,
                                 mozeVybratObrazok,
                                 Function() editObjectZariadenie?.ObrazokZariadenia,
                                 Sub(obrazok) editObjectZariadenie.ObrazokZariadenia = obrazok)
    End Sub
    Public Sub InicializujHlavnyObrazok(ByVal editObjectZariadenie As tVtzZariadeniePlynove,
                                        ByVal editUnitOfWork As Fw.Data.UnitOfWorkSun,
                                        ByVal mozeVybratObrazok As Boolean)
        InicializujHlavnyObrazok(editObjectZariadenie,
                                 editUnitOfWork,
                                 mozeVybratObrazok,
                                 Function() editObjectZariadenie?.ObrazokZariadenia,
                                 Sub(obrazok) editObjectZariadenie.ObrazokZariadenia = obrazok)
    End Sub
    Public Sub InicializujHlavnyObrazok(ByVal editObjectZariadenie As tVtzZariadenieTlakove,
                                        ByVal editUnitOfWork As Fw.Data.UnitOfWorkSun,
                                        ByVal mozeVybratObrazok As Boolean)
        InicializujHlavnyObrazok(editObjectZariadenie,
                                 editUnitOfWork,
                                 mozeVybratObrazok,
                                 Function() editObjectZariadenie?.ObrazokZariadenia,
                                 Sub(obrazok) editObjectZariadenie.ObrazokZariadenia = obrazok)
    End Sub
    Public Sub InicializujHlavnyObrazok(ByVal editObjectZariadenie As tVtzZariadenieZdvihacie,
                                        ByVal editUnitOfWork As Fw.Data.UnitOfWorkSun,
                                        ByVal mozeVybratObrazok As Boolean)
        InicializujHlavnyObrazok(editObjectZariadenie,
                                 editUnitOfWork,
                                 mozeVybratObrazok,
                                 Function() editObjectZariadenie?.ObrazokZariadenia,
                                 Sub(obrazok) editObjectZariadenie.ObrazokZariadenia = obrazok)
    End Sub
    Public Sub InicializujHlavnyObrazok(ByVal editObjectZariadenie As tVtzZariadenieNezaradene,
                                        ByVal editUnitOfWork As Fw.Data.UnitOfWorkSun,
                                        ByVal mozeVybratObrazok As Boolean)
        InicializujHlavnyObrazok(editObjectZariadenie,
                                 editUnitOfWork,
                                 mozeVybratObrazok,
                                 Function() editObjectZariadenie?.ObrazokZariadenia,
                                 Sub(obrazok) editObjectZariadenie.ObrazokZariadenia = obrazok)
    End Sub
    ''' <summary>
    ''' Shared initializer. It stores the device, unit of work and accessors, applies the selection
    ''' permission to the preview control, and then loads the current picture into the preview.
    ''' </summary>
    Private Sub InicializujHlavnyObrazok(ByVal editObjectZariadenie As tZariadenie,
                                         ByVal editUnitOfWork As Fw.Data.UnitOfWorkSun,
                                         ByVal mozeVybratObrazok As Boolean,
                                         ByVal nacitajObrazok As Func(Of tObrazok),
                                         ByVal nastavObrazok As Action(Of tObrazok))
        _editObjectZariadenie = editObjectZariadenie
        _editUnitOfWork = editUnitOfWork
        _nacitajHlavnyObrazok = nacitajObrazok
        ' Detaching comes before assigning, so the picture is no longer linked to the device's
        ' gallery when it becomes the main picture.
        _nastavHlavnyObrazok = Sub(obrazok)
                                   OdpojHlavnyObrazokOdGalerie(obrazok, editObjectZariadenie)
                                   nastavObrazok(obrazok)
                               End Sub
        NahladHlavnehoObrazka1.MozeVybratObrazok = mozeVybratObrazok
        ObnovNahladObrazkaZariadenia()
    End Sub
    ''' <summary>
    ''' Clears only the back-reference that matches the device's concrete type. For a
    ''' tVtzZariadenieTlakove, only ZariadenieTlakove is set to Nothing. Any other device type
    ''' leaves the picture unchanged.
    ''' </summary>
    Private Shared Sub OdpojHlavnyObrazokOdGalerie(ByVal obrazok As tObrazok,
                                                   ByVal zariadenie As tZariadenie)
        If obrazok Is Nothing OrElse zariadenie Is Nothing Then Return
        ' Select Case True runs the first Case whose TypeOf test is true.
        Select Case True
            Case TypeOf zariadenie Is tVtzZariadenieDraha
                obrazok.ZariadenieDraha = Nothing
            Case TypeOf zariadenie Is tVtzZariadenieElektricke
                obrazok.ZariadenieElektricke = Nothing
            Case TypeOf zariadenie Is tVtzZariadeniePlynove
                obrazok.ZariadeniePlynove = Nothing
            Case TypeOf zariadenie Is tVtzZariadenieTlakove
                obrazok.ZariadenieTlakove = Nothing
            Case TypeOf zariadenie Is tVtzZariadenieZdvihacie
                obrazok.ZariadenieZdvihacie = Nothing
            Case TypeOf zariadenie Is tVtzZariadenieNezaradene
                obrazok.ZariadenieNezaradene = Nothing
        End Select
    End Sub
    ''' <summary>
    ''' Reads the picture again through the stored getter. Before initialization, ?. gives Nothing
    ''' and the preview is cleared.
    ''' </summary>
    Public Sub ObnovNahladObrazkaZariadenia()
        ObrazokZariadeniaNahladu = _nacitajHlavnyObrazok?.Invoke()
    End Sub
#End Region
#Region "Private Methods"
    Private Sub ZarovnajSpodnyOkrajNahladu(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles BLayoutControlZariadenieVTZ.Layout
        If _zarovnavamNahladObrazka OrElse LayoutControlItemObrazok Is Nothing OrElse BCheckEditVyhovujePrevadzke Is Nothing Then Return

        ' The padding is the gap between the preview item's bottom and the check box's bottom,
        ' with a minimum of 5. For example, 300 and 280 give 20, while 300 and 310 give 5.
        Dim paddingBottom As Integer = Math.Max(5, LayoutControlItemObrazok.Bounds.Bottom - BCheckEditVyhovujePrevadzke.Bottom)
        Dim aktualnyPadding = LayoutControlItemObrazok.Padding
        ' Returning when nothing changed prevents an extra layout pass.
        If aktualnyPadding.Bottom = paddingBottom Then Return

        ' Setting Padding raises Layout again. The flag makes that nested call return at once, and
        ' Finally clears it even if the setter throws.
        _zarovnavamNahladObrazka = True
        Try
            LayoutControlItemObrazok.Padding = New DevExpress.XtraLayout.Utils.Padding(aktualnyPadding.Left, aktualnyPadding.Right, aktualnyPadding.Top, paddingBottom)
        Finally
            _zarovnavamNahladObrazka = False
        End Try
    End Sub
    Private Sub AddImage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NahladHlavnehoObrazka1.VybratObrazok
        ' Returns silently when the panel is not initialized or picture selection is turned off.
        If _editObjectZariadenie Is Nothing OrElse _editUnitOfWork Is Nothing OrElse Not NahladHlavnehoObrazka1.MozeVybratObrazok Then Return

        Using dialog As New OpenFileDialog()
            dialog.Title = "Vybrať obrázok zariadenia"
            dialog.Filter = "Obrázky (*.jpg;*.jpeg;*.png;*.gif;*.bmp;*.tif;*.tiff)|*.jpg;*.jpeg;*.png;*.gif;*.bmp;*.tif;*.tiff"
            dialog.CheckFileExists = True
            dialog.Multiselect = False
            dialog.RestoreDirectory = True

            If dialog.ShowDialog(Me) = DialogResult.OK Then
                Try
                    ' When a picture already exists and the user answers No, Return leaves the
                    ' Using block, which still disposes the dialog.
                    If _nacitajHlavnyObrazok.Invoke IsNot Nothing AndAlso
                            MessageBox.Show(Me, "Zariadenie už má priradený obrázok. Chcete ho nahradiť?",
                                       "Obrázok zariadenia",
                                       MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
                    PriradObrazokZariadenia(dialog.FileName)
                Catch ex As Exception
                    MessageBox.Show(Me, "Obrázok sa nepodarilo načítať." & Environment.NewLine & ex.Message,
                               "Obrázok zariadenia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Replaces the main picture. It checks rights, checks that the file decodes as an image,
    ''' builds a new tObrazok in the device's session, assigns it, and then deletes the old picture.
    ''' If that delete does not go through, it rolls back.
    ''' </summary>
    Private Sub PriradObrazokZariadenia(ByVal subor As String)
        If _editObjectZariadenie Is Nothing OrElse _editUnitOfWork Is Nothing OrElse Not NahladHlavnehoObrazka1.MozeVybratObrazok OrElse _editObjectZariadenie.IsDeleted OrElse _editObjectZariadenie.IsDisposed OrElse _editObjectZariadenie.ZakazanySave Then
            Throw New UnauthorizedAccessException("Nemáte oprávnenie meniť obrázok zariadenia.")
        End If

        ' The image is decoded only so that an unreadable or non-image file throws here, before
        ' any data changes. The decoded Image is disposed at once.
        Using stream As IO.FileStream = IO.File.OpenRead(subor)
            Using importImage As Image = Image.FromStream(stream)
            End Using
        End Using

        Dim staryObrazok = _nacitajHlavnyObrazok.Invoke
        ' Every permission check runs before the new picture is created or assigned, so a refusal
        ' leaves the data untouched.
        If staryObrazok IsNot Nothing AndAlso staryObrazok.ZakazanyDelete Then Throw New UnauthorizedAccessException("Nemáte oprávnenie vymazať pôvodný obrázok.")
        Dim novyObrazok As New tObrazok(_editObjectZariadenie.Session)
        If novyObrazok.ZakazanyNovy Then Throw New UnauthorizedAccessException("Nemáte oprávnenie pridať obrázok.")

        Fw.Win.PridajPrilohu.NaplnPrilohuZoSuboru(subor, String.Empty, novyObrazok, False)

        'Načíta sa BitMapa do prílohy
        Using PanelObrazkyDrahaVTZV3.NacitajObrazok(novyObrazok)
        End Using

        novyObrazok.KontrolovatSubor = True
        ' The new picture is assigned before the old one is deleted, so the device points to the
        ' new picture while the old one is removed.
        _nastavHlavnyObrazok(novyObrazok)

        If staryObrazok IsNot Nothing Then
            ' The unit of work's Nemazat and TextNemozemMazat are saved first because Delete may
            ' change them.
            Dim uchovajNemazat As Boolean = _editUnitOfWork.Nemazat
            Dim uchovajTextNemozemMazat As String = _editUnitOfWork.TextNemozemMazat

            staryObrazok.Delete()
            ' A rollback happens when the delete did not take or the unit of work flagged it as
            ' not deletable. The old picture is assigned back, the new one is deleted, the saved
            ' flags are restored, and the error carries the reason text captured before the
            ' restore.
            If Not staryObrazok.IsDeleted OrElse _editUnitOfWork.Nemazat Then
                Dim textObrazokNemien As String = _editUnitOfWork.TextNemozemMazat

                _nastavHlavnyObrazok(staryObrazok)
                novyObrazok.Delete()

                _editUnitOfWork.Nemazat = uchovajNemazat
                _editUnitOfWork.TextNemozemMazat = uchovajTextNemozemMazat

                Throw New InvalidOperationException("Pôvodný obrázok nie je možné vymazať. " & textObrazokNemien)
            End If
        End If

        ' The preview switches to the new picture only after the replacement has fully succeeded.
        ObrazokZariadeniaNahladu = novyObrazok
    End Sub
    Private Sub DruhElektrickehoZariadenia_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BImageComboBoxEditDruhElektrickehoZariadenia.EditValueChanged
        ' Lets the host form react when the electrical device kind changes.
        RaiseEvent ZmenaDruhuElektrickehoZariadenia(sender, e)
    End Sub
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
        ' Forwards organization changes so the host can refresh data that depends on the
        ' organization.
        RaiseEvent ZmenaOrganizacie(sender, e)
    End Sub
    Private Sub BSimpleButtonHarmonogramPrehliadok_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonHarmonogramPrehliadok.Click
        ' The panel does not open the inspection schedule itself; the host handles it.
        RaiseEvent TlacidloHarmonogramPrehliadok(sender, e)
    End Sub
    Private Sub BGridLookUpEditXnoPrevadzka_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BGridLookUpEditXnoPrevadzka.EditValueChanged
        ' Forwards changes of the operation site selection to the host.
        RaiseEvent ZmenaPrevadzky(sender, e)
    End Sub
#End Region

End Class
End Namespace
