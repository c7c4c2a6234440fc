' Provides the Windows front end for template-based email: for a document, set-off, organization
' or case, the user picks a template in a VyberSablonaMail dialog, and the message is built by the
' base class's GenerujPosliCore. The overridden ZobrazMailOkno hook opens the composed message in
' the CRM mail window. Each VyberSablona… method follows the same order: show the dialog,
' optionally wait for the attachment, generate, warn on failure, then refresh the calling grid.
' All UI paths depend on AWE.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.IO

Public Class GenerovanieMailSablonaWin
    Inherits GenerovanieMailSablona

    ''' <summary>
    ''' Set only by the constructor that takes AplikaciaWinEcoSun. ZobrazMailOkno and the template
    ''' dialogs need it, so callers that use them must construct with that overload.
    ''' </summary>
    Private ReadOnly AWE As AplikaciaWinEcoSun

    Public Sub New(pAppData As AplikaciaDataEcosun)
        MyBase.New(pAppData)
    End Sub

    Public Sub New(pAppWin As AplikaciaWinEcoSun)
        MyBase.New(pAppWin.AplikaciaDataEcoSun)

        AWE = pAppWin
    End Sub

    ''' <summary>
    ''' Wraps a single attachment in a one-item list, or passes Nothing when there is none. The mail
    ''' window's result becomes the return value. The error text written to ler is not passed on.
    ''' </summary>
    Protected Overrides Function ZobrazMailOkno(pPredmet As String, pTelo As String, pMaily As List(Of String), pPriloha As FileInfo) As Boolean

        Dim ler As String = String.Empty
        Dim ctrlLst As List(Of FileInfo) = Nothing
        If pPriloha IsNot Nothing Then ctrlLst = New List(Of FileInfo) From {pPriloha}

        ZobrazMailOkno = AWE.SpolocneAppWin.posielanieEmailuCrmOknom(Nothing, pPredmet, pTelo, pMaily, ctrlLst, "zo šablóny", eMailyFormatTela.Html, ler)

    End Function

    ''' <summary>
    ''' Item1 of pPriloha says whether to wait for the attachment task in Item2. The task is awaited
    ''' only after a template is chosen, so cancelling never blocks on it.
    ''' </summary>
    Public Function VyberSablonaGenerujPosli(pPanel As uPanelGrid, pDoklad As tDoklad, pPriloha As (Boolean, Task(Of FileInfo))) As Boolean

        Dim ler As String = String.Empty

        Dim fr As New VyberSablonaMail(AWE, pPanel.FindForm(), tSablonaMail.VratDokladAgenda(pDoklad), pDoklad.Uow, False)
        ' Or evaluates both operands, so fr.Sablona is read even when the dialog was not
        ' confirmed. Either condition ends the method with False before anything is generated.
        If fr.ShowDialog <> System.Windows.Forms.DialogResult.OK Or fr.Sablona Is Nothing Then Return False

        Dim ctrl_Ulozene As Boolean
        Dim ctrlSubor As FileInfo = Nothing
        If pPriloha.Item1 Then
            AplikaciaWin.WaitKolieskoAKratkyTextStart("Generovanie PDF prílohy...", "", pPanel.FindForm)
            ' Blocks the UI thread until the PDF task finishes. The wait indicator is shown for
            ' that time. If Item1 is False, the attachment stays Nothing.
            ctrlSubor = pPriloha.Item2.GetAwaiter.GetResult
            AplikaciaWin.WaitKolieskoAKratkyTextEnd()
        End If

        ctrl_Ulozene = GenerujPosli(pDoklad, fr.Sablona, True, ler, ctrlSubor)

        ' The warning appears only when sending failed and GenerujPosliCore supplied error text.
        If Not ctrl_Ulozene AndAlso ler.IsNotEmpty Then Info.Vystraha(ler)

        ' Runs whenever a template was chosen, whether or not sending succeeded, so the grid
        ' reflects any state the send changed.
        pPanel.RefreshGrid()

        Return ctrl_Ulozene

    End Function

    Public Function VyberSablonaGenerujPosli(pPanel As uPanelGrid, pZapocet As tZapocet) As Boolean

        Dim ler As String = String.Empty

        Dim fr As VyberSablonaMail
        ' The agenda depends on the runtime type: a tJednostrannyZapocet uses the one-sided
        ' set-off templates, and any other tZapocet uses the two-sided ones.
        If TypeOf pZapocet Is tJednostrannyZapocet Then
            fr = New VyberSablonaMail(AWE, pPanel.FindForm(), tSablonaMail.eAgenda.JednostrannyZapocet, pZapocet.Uow, False)
        Else
            fr = New VyberSablonaMail(AWE, pPanel.FindForm(), tSablonaMail.eAgenda.OboustrannyZapocet, pZapocet.Uow, False)
        End If

        If fr.ShowDialog <> System.Windows.Forms.DialogResult.OK Or fr.Sablona Is Nothing Then Return False

        Dim ctrl_Ulozene As Boolean

        ctrl_Ulozene = GenerujPosli(pZapocet, fr.Sablona, True, ler)

        If Not ctrl_Ulozene AndAlso ler.IsNotEmpty Then Info.Vystraha(ler)

        pPanel.RefreshGrid()

        Return ctrl_Ulozene

    End Function

    ''' <summary>
    ''' Unlike the overload below, this always offers templates of the fixed Organizacia agenda
    ''' instead of deriving the agenda from the organization.
    ''' </summary>
    Public Function VyberSablonaOrgGenerujPosli(pPanel As uPanelGrid, pOrganizacia As tOrganizacia) As Boolean

        Dim ler As String = String.Empty

        Dim fr As New VyberSablonaMail(AWE, pPanel.FindForm(), tSablonaMail.eAgenda.Organizacia, pOrganizacia.Uow, False)

        If fr.ShowDialog <> System.Windows.Forms.DialogResult.OK Or fr.Sablona Is Nothing Then Return False

        Dim ctrl_Ulozene As Boolean

        ctrl_Ulozene = GenerujPosli(pOrganizacia, fr.Sablona, True, ler)

        If Not ctrl_Ulozene AndAlso ler.IsNotEmpty Then Info.Vystraha(ler)

        pPanel.RefreshGrid()

        Return ctrl_Ulozene

    End Function

    Public Function VyberSablonaGenerujPosli(pPanel As uPanelGrid, pOrganizacia As tOrganizacia) As Boolean

        Dim ler As String = String.Empty

        Dim fr As New VyberSablonaMail(AWE, pPanel.FindForm(), tSablonaMail.VratDokladAgenda(pOrganizacia), pOrganizacia.Uow, False)

        If fr.ShowDialog <> System.Windows.Forms.DialogResult.OK Or fr.Sablona Is Nothing Then Return False

        Dim ctrl_Ulozene As Boolean

        ctrl_Ulozene = GenerujPosli(pOrganizacia, fr.Sablona, True, ler)

        If Not ctrl_Ulozene AndAlso ler.IsNotEmpty Then Info.Vystraha(ler)

        pPanel.RefreshGrid()

        Return ctrl_Ulozene

    End Function

    ''' <summary>
    ''' Shadows hides the base GenerujPosli overloads. Each overload forwards to GenerujPosliCore,
    ''' which takes the attachment (or mail list) before the display flag. The case and set-off
    ''' overloads pass Nothing in that position.
    ''' </summary>
    Public Shadows Function GenerujPosli(pDoklad As tDoklad, pSablona As tSablonaMail, pZobrazitMail As Boolean, ByRef pChyba As String, pPriloha As FileInfo) As Boolean

        Return MyBase.GenerujPosliCore(pDoklad, pSablona, pPriloha, pZobrazitMail, pChyba)

    End Function

    Public Shadows Function GenerujPosli(pOrganizacia As tOrganizacia, pSablona As tSablonaMail, pZobrazitMail As Boolean, ByRef pChyba As String) As Boolean

        Return MyBase.GenerujPosliCore(pOrganizacia, pSablona, pZobrazitMail, pChyba)

    End Function

    Public Shadows Function GenerujPosli(pPripad As tPripad, pSablona As tSablonaMail, pZobrazitMail As Boolean, ByRef pChyba As String) As Boolean

        Return MyBase.GenerujPosliCore(pPripad, pSablona, Nothing, pZobrazitMail, pChyba)

    End Function

    Public Shadows Function GenerujPosli(pZiadanka As tZiadanka, pSablona As tSablonaMail, pMaily As List(Of String), pZobrazitMail As Boolean, ByRef pChyba As String) As Boolean

        Return MyBase.GenerujPosliCore(pZiadanka, pSablona, pMaily, Nothing, pZobrazitMail, pChyba)

    End Function

    Public Shadows Function GenerujPosli(pZapocet As tZapocet, pSablona As tSablonaMail, pZobrazitMail As Boolean, ByRef pChyba As String) As Boolean

        Return MyBase.GenerujPosliCore(pZapocet, pSablona, Nothing, pZobrazitMail, pChyba)

    End Function

    Public Function VyberSablonaGenerujPosli(pPanel As uPanelGrid, pPripad As tPripad) As Boolean

        Dim ler As String = String.Empty

        Dim fr As New VyberSablonaMail(AWE, pPanel.FindForm(), tSablonaMail.VratDokladAgenda(pPripad), pPripad.Uow, False)
        If fr.ShowDialog <> System.Windows.Forms.DialogResult.OK Or fr.Sablona Is Nothing Then Return False

        Dim ctrl_Ulozene As Boolean

        ctrl_Ulozene = GenerujPosli(pPripad, fr.Sablona, True, ler)

        If Not ctrl_Ulozene AndAlso ler.IsNotEmpty Then Info.Vystraha(ler)

        pPanel.RefreshGrid()

        Return ctrl_Ulozene

    End Function

End Class
