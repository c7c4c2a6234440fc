''' <summary>
''' User control pre zobrazenie grid-u
''' </summary>
''' <remarks></remarks>
Public Class uPanelGridUdalostDokladu

    '=========================================================================
    ''' <summary>
    ''' Vráti Ecosun dátovu vrstvu
    ''' </summary>
    Private ReadOnly Property ADE() As Data.AplikaciaDataEcosun
        Get 
            ' Casts the shared data object to the Ecosun data layer so its user and global mail
            ' settings can be read, and CType throws if that object is of another type.
            Return CType(Me.oAplikaciaData, Data.AplikaciaDataEcosun)
        End Get
    End Property
    '=========================================================================
    ''' <summary>
    ''' Vráti riadok gridu na editovanie
    ''' </summary>
    Private ReadOnly Property EditUdalost() As Fw.Data.tUdalostZaznam
        Get
            Dim EditDoklad As Fw.Data.tUdalostZaznam = Nothing
            ' Linq-bound grids get the focused record through the data helper, while other grids
            ' read the row object from the focused view at its focused row handle.
            If Me.IsLinqDatasource Then
                EditDoklad = Me.Data.GetFocusedDataObject(Me.GridView)
            Else
                ' The focused view is cast to GridView to reach FocusedRowHandle, and the returned
                ' row is cast to tUdalostZaznam.
                EditDoklad = CType(Me.GridControl.FocusedView.GetRow(CType(Me.GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle), Fw.Data.tUdalostZaznam)
            End If
            Return EditDoklad
        End Get
    End Property
    '=========================================================================
    ''' <summary>
    ''' Spustenie danej udalosti
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SpustEml()

        ' EditUdalost is a property, so each reference below reads the focused row again.
        If EditUdalost Is Nothing Then Exit Sub
        ' Only events recorded as sent e-mails that carry an eml file name can be opened, and any
        ' other row is ignored without a message.
        If EditUdalost.SuborEml.IsEmpty Or EditUdalost.Udalost <> Fw.Data.eUdalostZaznamu.odoslanyEmail Then Exit Sub
        Dim AdresarEmlPath As String
        ' The shared-mail flag picks the folder: the global web-mail folder when set, otherwise
        ' the user's own mail folder.
        If ADE.Nastavenia.Uzivatel.SpolocneMailNastavenie Then
            AdresarEmlPath = ADE.Nastavenia.Global.WebMailyAdresar
        Else
            AdresarEmlPath = ADE.Nastavenia.Uzivatel.MailyAdresar
        End If

        ' The stored value is combined with the chosen folder, so it is treated as a name relative
        ' to that folder.
        Dim FiEml As New System.IO.FileInfo(IO.Path.Combine(AdresarEmlPath, EditUdalost.SuborEml))

        ' A missing file is reported with its full path and nothing is started.
        If Not FiEml.Exists Then
            Fw.Win.Info.Zakaz(String.Format("Neexistuje súbor: ""{0}""", FiEml.FullName))
        Else
            ' An existing file is handed to Systemove.Spust with a normal window style.
            Fw.Base.Systemove.Spust(FiEml.FullName, ProcessWindowStyle.Normal, False, False)
        End If

    End Sub
    '=========================================================================
    Private Sub uPanelGridUdalostDokladu_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Load returns early in the designer and has no further steps after that check.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

    End Sub
    '=========================================================================
    ''' <summary>
    ''' Vyvolá sa, keď sa klikne 2x do riadka
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub GridDvojklik()
        ' The screen cursor position is converted to grid coordinates so the hit test matches
        ' where the double-click landed.
        Dim p As Point = Me.GridControl.PointToClient(MousePosition)
        Dim ghi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = Me.GridView.CalcHitInfo(p)
        ' Double-clicks outside a data row, such as on headers or empty space, are ignored.
        If ghi.InRow Then SpustEml()
    End Sub
    '=========================================================================
    ''' <summary>
    ''' Vyvolá sa, keď sa stlačí Enter
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub EnterVGride()
        ' Enter skips the hit test because the keyboard focus already marks the row to open.
        SpustEml()
    End Sub
End Class
