' Lets the user choose an address for a map stop from a searchable lookup, then writes the chosen
' address's full text back when the panel closes with OK. The constructor creates the unit of
' work. On load, that unit of work finds the address matching the incoming text and supplies the
' lookup's data. On closing, the selection replaces the stored address.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Public Class PanelMapaBingZastavkaEcoSun
    Inherits PanelMapaBingZastavka

    ''' <summary>
    ''' Both the initial address search and the lookup's data source go through this unit of work.
    ''' </summary>
    Dim uow As UnitOfWorkEcoSun
    Dim NovaAdresa As tAdresa

    Public Sub New()

    End Sub
    Public Sub New(pZaciatok As Date, pKoniec As Date, pZastavka As Integer, pAdresa As String,
                                  pPoznamka As String, pZobrazitAdresu As Boolean, oAplikaciadata As AplikaciaData)

        MyBase.New(pZaciatok, pKoniec, pZastavka, pAdresa, pPoznamka, pZobrazitAdresu, oAplikaciadata)

        Me._Zaciatok = pZaciatok
        Me._koniec = pKoniec
        Me._Zastavka = pZastavka
        Me._Poznamka = pPoznamka

        Me.ZobrazitAdresu = pZobrazitAdresu
        Me._Adresa = pAdresa

        uow = New UnitOfWorkEcoSun(oAplikaciadata)

    End Sub

    Private Sub PanelMapaBingZastavkaEcoSun_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim rie As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit = CType(BLookUpEditXnoAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit)
        ' Hides the editor's second button, but only when more than one button is visible.
        If rie.Buttons.VisibleCount > 1 Then
            rie.Buttons.Item(1).Visible = False
        End If

        If Not Me.Adresa Is Nothing Then

            ' Exact match on the full address text. If nothing matches, NovaAdresa stays Nothing
            ' and the lookup opens with no selection.
            NovaAdresa = uow.FindObject(Of tAdresa)(CriteriaOperator.Parse(String.Format("{0}=? ", NameOf(tAdresa.CelaAdresa)), Me.Adresa))

        End If

        ' Lists only addresses whose Osoba is null or empty. Columns show the full address, the
        ' organization name and the establishment name.
        SpolFun.BindSearchLookUpEdit(BLookUpEditXnoAdresa, NameOf(tAdresa.CelaAdresa),
          New XPServerCollectionSourceSun(uow, GetType(tAdresa), CriteriaOperator.Parse(String.Format("IsNullOrEmpty({0})", NameOf(tAdresa.Osoba))), False), Nothing,
          {NameOf(tAdresa.CelaAdresa), $"{NameOf(tAdresa.Organizacia)}.{NameOf(tOrganizacia.Nazov)}", $"{NameOf(tAdresa.Prevadzka)}.{NameOf(tPrevadzka.Nazov)}"}, Nothing, 0, "")
        If Not NovaAdresa Is Nothing Then
            BLookUpEditXnoAdresa.EditValue = NovaAdresa
        End If

    End Sub

    Private Sub PanelMapaBingZastavkaEcoSun_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If OK Then
            ' Without OK, or with an empty lookup, _Adresa keeps the text passed to the
            ' constructor.
            If MaHodnotu(BLookUpEditXnoAdresa?.EditValue) Then
                NovaAdresa = CType(BLookUpEditXnoAdresa.EditValue, tAdresa)
                If Not NovaAdresa Is Nothing Then
                    _Adresa = NovaAdresa.CelaAdresa
                End If
            End If
        End If

    End Sub
End Class
