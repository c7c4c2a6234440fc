' Bills the penalties that are pending in a unit of work by creating one penalty invoice per
' organization. Generate keeps only source invoices that are not excluded and that have at least
' one pending nonzero penalty. It deletes pending penalties for any other source invoice. For each
' invoice it writes one line per nonzero penalty, recomputes the invoice's saldo and links the
' penalties to it. All objects are created in the constructor's unit of work, and one commit at
' the end saves them together.
Imports DevExpress.Utils.Serializing.Helpers
Imports DevExpress.XtraEditors.Filtering.Templates
Imports System.IO.Compression
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.SystemIO
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Esw
Imports ObneDor.EcoSun.Data.Shops
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.Xpo
Imports DevExpress.XtraRichEdit.Model.History
Imports ObneDor.EcoSun.Win.Controls.ControsNastavenie

Public Class GeneratorPenalizacnychFA

#Region "Atributy"
    Private _aplikaciaData As AplikaciaData
    Private _uow As UnitOfWorkEcoSun
    Private _dataObjectParamPenalFaktury As DataObjectParamPenalFaktury
    ''' <summary>
    ''' Candidate source invoices; only the ones that have pending penalties get billed.
    ''' </summary>
    Private _invoiceCollection As XPCollectionSun(Of tSaldo)

#End Region

#Region "Konstruktory"

    ''' <summary>
    ''' Lookups, new documents and the final commit all go through this same unit of work, so
    ''' everything is saved or dropped together.
    ''' </summary>
    Public Sub New(ByVal pUow As UnitOfWorkEcoSun, ByVal pDataObjectParamPenalFaktury As DataObjectParamPenalFaktury, ByVal pInvoiceCollection As XPCollectionSun(Of tSaldo))
        _uow = pUow
        _aplikaciaData = _uow.AplikaciaData
        _dataObjectParamPenalFaktury = pDataObjectParamPenalFaktury
        _invoiceCollection = pInvoiceCollection
    End Sub

#End Region

#Region "Events"

    ''' <summary>
    ''' Order per invoice: OnPenaltyInvoiceCreation, then an On/After item pair for each line, then
    ''' AfterPenaltyInvoiceCreation; the info argument is always empty.
    ''' </summary>
    Public Event OnPenaltyInvoiceCreation(ByVal lText As String, ByVal lInfo As String, ByVal lInfoImage As EnumObrazok)
    Public Event OnPenaltyInvoiceItemCreation(ByVal lText As String, ByVal lInfo As String, ByVal lInfoImage As EnumObrazok)
    Public Event AfterPenaltyInvoiceItemCreation(ByVal lText As String, ByVal lInfo As String, ByVal lInfoImage As EnumObrazok)
    Public Event AfterPenaltyInvoiceCreation(ByVal lText As String, ByVal lInfo As String, ByVal lInfoImage As EnumObrazok)

#End Region

#Region "Metódy"

    Public Sub Generate()
        Dim InvoiceCollectionList = _invoiceCollection.Where(Function(s) s.NepocitatPenale = False).ToList()

        ' Penalties come only from new or changed objects pending in the unit of work, not from
        ' stored data.
        Dim changedOrNewPenaltyList = New List(Of tSaldoPenale)(_uow.GetObjectsToSave().OfType(Of tSaldoPenale))
        ' Example: invoices A and B, with pending penalties A=5 and B=0; B is dropped because it
        ' has no nonzero penalty.
        InvoiceCollectionList.RemoveAll(Function(s) Not changedOrNewPenaltyList.Any(Function(p) p.ZdrojoveSaldo Is s AndAlso p.Penale <> Decimal.Zero))

        Dim penaltyList = New List(Of tSaldoPenale)(changedOrNewPenaltyList.Where(Function(p) InvoiceCollectionList.Any(Function(s) s Is p.ZdrojoveSaldo)))
        ' In that example B's zero penalty lands here and is deleted, as are penalties of excluded
        ' invoices.
        Dim removedPenaltyList = New List(Of tSaldoPenale)(changedOrNewPenaltyList.Where(Function(p) Not penaltyList.Contains(p)))
        _uow.Delete(removedPenaltyList)

        ' Organizations are compared by reference, giving one penalty invoice per distinct
        ' organization object.
        For Each i In InvoiceCollectionList.Select(Function(o) o.Organizacia).Distinct().ToList()
            Dim faktura = New tDokladVE(_uow)
            faktura.FA = True
            faktura.Organizacia = i
            faktura.ICDPH = i.ICDPH
            faktura.FakturacnaAdresa = i.FakturacnaAdresa
            faktura.Datum = _dataObjectParamPenalFaktury.DatumVyhotovenia
            faktura.DatumDanPln = _dataObjectParamPenalFaktury.DatumDanPlnenia
            ' Re-reading the parameter objects by Oid makes the assigned references belong to
            ' _uow.
            faktura.Mena = _uow.FindObject(Of tMena)(CriteriaOperator.Parse("Oid = ?", _dataObjectParamPenalFaktury.Mena.Oid))
            faktura.Typ = _uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Oid = ?", _dataObjectParamPenalFaktury.TypFaktury.Oid))
            RaiseEvent OnPenaltyInvoiceCreation(String.Format("Generovanie penalizačnej faktúry s číslom {0}", faktura.CisloFa.ToString()), String.Empty, EnumObrazok.Informacia)

            ' This list also keeps zero-amount penalties of billed invoices, so they are linked to
            ' the saldo later even though they produce no line.
            Dim penaltyFilterList = penaltyList.Where(Function(p) p.ZdrojoveSaldo IsNot Nothing AndAlso p.ZdrojoveSaldo.Organizacia Is i).ToList()
            For Each s In InvoiceCollectionList.Where(Function(x) x.Organizacia Is i)
                Dim penaltyPositionList = penaltyFilterList.Where(Function(p) p.ZdrojoveSaldo Is s).ToList()

                ' Restarts at 1 for each source invoice and only numbers the progress messages.
                Dim position As Integer = 1
                For Each p In penaltyPositionList.Where(Function(x) x.Penale <> Decimal.Zero)

                    Dim lP = p
                    Dim polozka = New tPolFS(_uow)
                    RaiseEvent OnPenaltyInvoiceItemCreation(String.Format("Generovanie položky č. {0}", position), String.Empty, EnumObrazok.Informacia)
                    polozka.DokladFS = faktura
                    polozka.SkladKarta = _uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Oid = ?", _dataObjectParamPenalFaktury.NeskladovaPolozka.Oid))
                    polozka.Vydaj = 1
                    polozka.CenaBezDph = lP.Penale
                    polozka.Poznamka = "Výška penále z faktúry " + s.CisloDokladu.ToString() + " : " + lP.Penale.ToString() + ", napočítané spôsobom : " + lP.SposobPenalizacie.ToString()
                    RaiseEvent AfterPenaltyInvoiceItemCreation(String.Format("Položka č. {0} vygenerovaná", position), String.Empty, EnumObrazok.Informacia)
                    position += 1
                Next
            Next

            faktura.SaldoPrepocet()

            ' Throwing here skips the commit, so this run's changes are not saved by this method.
            If faktura.Saldo Is Nothing Then
                Throw New InvalidOperationException("Pre penalizačnú faktúru sa nepodarilo vytvoriť saldo.")
            End If

            For Each penaltyItem In penaltyFilterList
                penaltyItem.Saldo = faktura.Saldo
            Next
            RaiseEvent AfterPenaltyInvoiceCreation(String.Format("Penalizačná faktúra s číslom {0} vygenerovaná", faktura.CisloFa.ToString()), String.Empty, EnumObrazok.Informacia)
        Next

        ' The one commit for the whole run covers the deletions, the new invoices and their lines,
        ' and the penalty links.
        _uow.CommitChanges()
    End Sub

#End Region
End Class
