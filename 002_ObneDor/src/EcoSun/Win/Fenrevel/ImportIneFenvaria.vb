' Imports one invoicing XML export into the EcoSun data, creating customer organizations and one
' issued invoice with a single item per Invoices node. The Import button validates the directory,
' and ImportSpusti1 makes sure a Zaloha subfolder exists and then calls ImportXML. ImportXML loads
' the file twice: into xmlDoc only to count nodes, and into lXml to read values by node index. It
' then creates the first customer with VytvorOrganizaciuXML and calls VytvorDokladXML for each
' invoice. The fields lXml, xmlDoc and luow are shared across these methods, so ImportXML must set
' them before the organization and invoice steps run. Option Compare Text makes the string
' comparisons and Select Case below case-insensitive.
Option Compare Text

Imports System.IO
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Xml

Namespace EcoSun.Win.Fenrevel

Public Class ImportIneFenvaria
    Inherits bXtraForm

    ''' <summary>
    ''' Created for each imported file in ImportXML. PohladajIdOrganizacie and PohladajHS_Cccode
    ''' read this field rather than a parameter, so they only work after ImportXML has set it.
    ''' </summary>
    Public lXml As XMLHelper
    ''' <summary>
    ''' VytvorOrganizaciuXML replaces this with a fresh unit of work on each call. VytvorDokladXML
    ''' works on whichever instance is current, so the order of those calls decides which unit its
    ''' objects belong to.
    ''' </summary>
    Dim luow As ObneDor.Fw.Data.UnitOfWorkSun
    Dim writerTXT As StreamWriter
    ''' <summary>
    ''' Loaded in ImportXML from the same file as lXml, and used only for SelectNodes counts, so
    ''' both must describe the same document.
    ''' </summary>
    Dim xmlDoc As XmlDocument
    ''' <summary>
    ''' These setting fields are overwritten for every invoice in VytvorDokladXML and only hold the
    ''' value read last.
    ''' </summary>
    Dim ParFenvariaSklad As String
    Dim ParFenvariaKarta As String
    Dim ParFenvariaTyp1 As String
    Dim ParFenvariaTyp2 As String
    Dim ParFenvariaTyp3 As String
    Dim lodkial As String
    Dim lObjektImportu As XPObjectObneDor

    Public Sub New()
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Stores the caller's arguments and takes the main form's icon. The parameterless constructor
    ''' only runs the designer setup.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal odkial As String, Optional ByVal objektImportu As XPObjectObneDor = Nothing)

        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        lodkial = odkial
        lObjektImportu = objektImportu

        ' Add any initialization after the InitializeComponent() call.

        Me.Icon = AplikaciaWin.MainForm.Icon

    End Sub

    ''' <summary>
    ''' Checks only the directory box, showing a blocking message and focusing the editor on
    ''' failure. The file box is not checked here; a file absent from that directory is reported
    ''' later by ImportXML.
    ''' </summary>
    Private Function Validator() As Boolean
        If BButtonEditAdresar.Text.IsEmpty() Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        End If
        If Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Builds a user-facing summary in pTextNavrat and returns False if the directory is missing,
    ''' the backup folder cannot be created, or ImportXML fails.
    ''' </summary>
    Private Function ImportSpusti1(ByVal pAdresar As String _
                                   , ByVal pSubor As String _
                                   , ByRef pTextNavrat As String _
                                   ) As Boolean
        Dim lTextBalast As String = String.Empty
        Dim lOk As Boolean = True

        pTextNavrat = String.Empty

        ' pSubor is the bare file name from the file box. ImportXML combines its Name with the
        ' directory, so the file is always looked up in the chosen directory.
        Dim lSubor = New FileInfo(pSubor)
        Dim lAdresar As New DirectoryInfo(pAdresar)
        Dim lAdresarZaloha As New DirectoryInfo(IO.Path.Combine(lAdresar.FullName, "Zaloha"))

        Dim lPocetUspesnych As Integer

        If Not Subory.AdresarKontrola(lAdresar.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lAdresar.FullName)
            Return False
        End If

        ' The body always returns at the end of its first pass, so it runs exactly once.
        Do
            If Not Subory.AdresarKontrolaVytvor(lAdresarZaloha.FullName, True) Then
                pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lAdresarZaloha.FullName)
                Return False
            End If

            '       ... súbor
            lTextBalast = String.Empty
            If Not ImportXML(lSubor _
                             , lAdresar _
                             , lAdresarZaloha _
                             , lTextBalast _
                             ) Then
                ' On failure, the error text is followed by a CRLF here and another before the
                ' count. Example: "Súbor ""X"" neexistuje!", then a blank line, then "Počet
                ' naimportovaných súborov: 0.".
                pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lTextBalast, vbCrLf)
                lOk = False
            Else
                lPocetUspesnych += 1
            End If

            pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}." _
                                        , pTextNavrat _
                                        , vbCrLf _
                                        , lPocetUspesnych)


            ' Trim strips CR and LF characters at both ends. On success the text starts with a
            ' CRLF, so "\r\nPočet naimportovaných súborov: 1." becomes "Počet naimportovaných
            ' súborov: 1.".
            pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)

            Return lOk

        Loop

    End Function

    ''' <summary>
    ''' Returns False only when the input file does not exist. Exceptions from loading the XML, or
    ''' from conversions in the called methods, are not caught here and reach the click handler.
    ''' </summary>
    Private Function ImportXML(ByVal pSubor As FileInfo _
                               , ByVal pAdresar As DirectoryInfo _
                               , ByVal pZaloha As DirectoryInfo _
                               , ByRef pTextNavrat As String _
                               ) As Boolean
        Dim lOk As Boolean = True

        pTextNavrat = String.Empty

        Dim lSuborZaloha As New FileInfo(System.IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim lSuborVstup As New FileInfo(System.IO.Path.Combine(pAdresar.FullName, pSubor.Name))
        If Not lSuborVstup.Exists Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lSuborVstup.FullName)
            Return False
        End If

        Dim lSuborSprac = New FileInfo(lSuborVstup.FullName)

        ' For an input of C:\in\a.xml, the second path passed to XMLHelper is C:\in\Sprac_a.xml.
        lXml = New XMLHelper(lSuborVstup.FullName, IO.Path.Combine(lSuborSprac.DirectoryName, "Sprac_" & lSuborSprac.Name))
        'pridane
        Dim lPocetSprac As Integer = 0
        Dim lPocetSpracSumar As Integer = 3

        xmlDoc = New System.Xml.XmlDocument()
        xmlDoc.Load(lSuborVstup.FullName)

        Dim ctx As XmlNodeList = xmlDoc.SelectNodes("//FenvariaInvoicingExport/Customers")
        Dim lCustomerId As String
        lPocetSpracSumar = ctx.Count
        ' Runs only for index 0, so here only the first Customers node goes to
        ' VytvorOrganizaciuXML. Other customers are created on demand through
        ' PohladajIdOrganizacie while invoices are processed.
        For lPocetSprac = 0 To 0
            If lPocetSprac = 0 Then
            Else
            End If

            lCustomerId = lXml.GetElementValueByPath("//FenvariaInvoicingExport/Customers", lPocetSprac)
            If lCustomerId.IsEmpty Then
                'chyba
            End If
            ' Besides creating the customer, this call sets luow, which VytvorDokladXML uses as
            ' soon as it starts, so it has to come before the invoice loop.
            VytvorOrganizaciuXML(lCustomerId, lXml, lPocetSprac)

        Next

        ctx = xmlDoc.SelectNodes("//FenvariaInvoicingExport/Invoices")
        lPocetSpracSumar = ctx.Count
        ' The first progress call passes the file name and the invoice total as text, with
        ' position -1. Example with 5 invoices: the loop then reports "Invoices 1/5" to "Invoices
        ' 4/5", because index 0 gets no update of its own.
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocetSpracSumar.ToString, -1, True, False)
        For lPocetSprac = 0 To lPocetSpracSumar - 1
            If lPocetSprac = 0 Then
            Else
                AplikaciaWin.AktualizujProgress(String.Format("Invoices {0}/{1}", lPocetSprac, lPocetSpracSumar), String.Empty, String.Empty, lPocetSprac, False, False)
            End If

            lCustomerId = lXml.GetElementValueByPath("//FenvariaInvoicingExport/Invoices", lPocetSprac)
            If lCustomerId.IsEmpty Then
                'chyba
            End If
            VytvorDokladXML(lCustomerId, lXml, lPocetSprac, xmlDoc)
        Next

        ' After all invoices, progress is called once more with empty texts and position -3.
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        Return lOk
    End Function
    ''' <summary>
    ''' Opens a new unit of work in luow and reads the customer at index lPoradie. It creates a
    ''' tOrganizacia only when none has IdOrganizacie equal to OriginalId, so existing organizations
    ''' are never updated. The commit runs in both cases.
    ''' </summary>
    Private Sub VytvorOrganizaciuXML(ByVal Invo As String, ByVal lXML As XMLHelper, lPoradie As Integer)
        Dim lIdOrganizacie As Integer = 0
        luow = New UnitOfWorkEcoSun(AplikaciaData)
        ' CustomerId is stored as BriletorCislo. Invoices refer to customers by this value, which
        ' PohladajIdOrganizacie matches, while OriginalId is the lookup key in the database.
        Dim lSblcislo = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Customers/CustomerId", lPoradie)

        If lSblcislo.IsNotEmpty Then
            lIdOrganizacie = lIdOrganizacie
        End If

        Dim lOriginalID As String = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Customers/OriginalId", lPoradie)
        If lOriginalID.IsEmpty Then
            'Chyba
        Else
        End If

        Dim lNazov As String = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Customers/Name", lPoradie)
        Dim lUlica As String = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Customers/Street", lPoradie)
        Dim lPSC As String = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Customers/Zip", lPoradie)
        Dim lMesto As String = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Customers/City", lPoradie)
        Dim lPlnyNazov As String = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Customers/Country", lPoradie)
        Dim lICO As String = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Customers/ICO", lPoradie)
        Dim lDIC As String = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Customers/DIC", lPoradie)
        Dim lICDPH As String = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Customers/ICDPH", lPoradie)
        Dim lVATPayer As String = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Customers/VATPayer", lPoradie)

        Dim lOrganizacia As tOrganizacia = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ?", NameOf(tOrganizacia.IdOrganizacie)), lOriginalID))
        If lOrganizacia Is Nothing Then

            lOrganizacia = New tOrganizacia(luow)
            lOrganizacia.IdOrganizacie = lOriginalID
            ' The short name is the node index as text, e.g. the third customer node gets "2".
            lOrganizacia.SkratenyNazov = lPoradie.ToString
            lOrganizacia.Nazov = lNazov

            lOrganizacia.ICDPH = lICDPH
            lOrganizacia.DIC = lDIC
            lOrganizacia.ICO = lICO
            lOrganizacia.BriletorCislo = lSblcislo
            lOrganizacia.TypPartnera = enumTypPartnera.Odberatel

            ' One address object serves as both billing and postal address and is also added to
            ' the Adresy collection.
            Dim lAdresa As New tAdresa(luow)
            lAdresa.PSC = lPSC
            lAdresa.Ulica = lUlica
            lAdresa.Mesto = lMesto
            ' The Country text must equal a state's full name exactly (ignoring case under Option
            ' Compare Text); otherwise the address gets no state.
            Dim lStat As tStat = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tStat.PlnyNazov)), lPlnyNazov))
            If lStat Is Nothing Then

                lAdresa.Stat = Nothing
            Else
                lAdresa.Stat = lStat
            End If

            lOrganizacia.FakturacnaAdresa = lAdresa
            lOrganizacia.PostovaAdresa = lAdresa
            lOrganizacia.Adresy.Add(lAdresa)
        End If

        luow.CommitChanges()
    End Sub
    ''' <summary>
    ''' Scans the Customers nodes for the first CustomerId equal to the invoice's customer. On a
    ''' match it runs VytvorOrganizaciuXML for that index, which creates the organization if needed
    ''' and replaces luow, then returns that node's OriginalId. It returns "" when nothing matches.
    ''' Example: customers C1 and C7 with an invoice for C7 match at i = 1.
    ''' </summary>
    Private Function PohladajIdOrganizacie(ByVal xmldoc As XmlDocument, ByVal customerid As String) As String
        Dim coid As String = ""
        Dim kolko_nodes As Integer = 0
        Dim ctxn As XmlNodeList
        Dim pCustomerId As String = ""
        Dim lNaPridanie As String = ""
        ctxn = xmldoc.SelectNodes("//FenvariaInvoicingExport/Customers")
        kolko_nodes = ctxn.Count
        For i As Integer = 0 To kolko_nodes
            pCustomerId = lXml.GetElementValueByPath("//FenvariaInvoicingExport/Customers/CustomerId", i)
            If pCustomerId = customerid Then
                VytvorOrganizaciuXML(lNaPridanie, lXml, i)
                coid = lXml.GetElementValueByPath("//FenvariaInvoicingExport/Customers/OriginalId", i)
                Return coid
            End If
        Next
        Return coid
    End Function
    ''' <summary>
    ''' Returns the CCCode of the first InvoiceItems node whose InvoiceId equals the given invoice
    ''' id, or "" when none matches. Later items of the same invoice are not consulted.
    ''' </summary>
    Private Function PohladajHS_Cccode(ByVal xmldoc As XmlDocument, ByVal customerid As String) As String
        Dim coid As String = ""
        Dim kolko_nodes As Integer = 0
        Dim ctxn As XmlNodeList
        Dim pCustomerId As String = ""
        Dim lNaPridanie As String = ""
        ctxn = xmldoc.SelectNodes("//FenvariaInvoicingExport/InvoiceItems")
        kolko_nodes = ctxn.Count
        For i As Integer = 0 To kolko_nodes
            pCustomerId = lXml.GetElementValueByPath("//FenvariaInvoicingExport/InvoiceItems/InvoiceId", i)
            If pCustomerId = customerid Then
                coid = lXml.GetElementValueByPath("//FenvariaInvoicingExport/InvoiceItems/CCCode", i)
                Return coid
            End If
        Next
        Return coid
    End Function
    ''' <summary>
    ''' Creates one tDokladVE with one tPolFS item for the invoice at index lPoradie. The invoice is
    ''' skipped when NumberOfBill is empty, when a document with that CisloFa already exists (so
    ''' re-importing does not duplicate numbers), or when its customer cannot be resolved.
    ''' </summary>
    Private Sub VytvorDokladXML(ByVal Invo As String _
                                , ByVal lXML As XMLHelper _
                                , lPoradie As Integer _
                                , xmlDoc As XmlDocument
                                )
        Dim lNaPridanie As String = ""
        Dim lIdDokladu As Integer = 0
        Dim lBRILETORCislo As String
        Dim lIM_DoklVeNYIdentif As String
        Dim lSS As String
        Dim lNumberOfBill As Integer = 0

        lIM_DoklVeNYIdentif = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Invoices/InvoiceId", lPoradie)
        If lIM_DoklVeNYIdentif.IsNotEmpty Then
            lIdDokladu = lIdDokladu
        End If
        lSS = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Invoices/NumberOfBill", lPoradie)
        If lSS.IsEmpty Then Return
        ' CInt turns "1001" into 1001. A non-numeric value throws and stops the whole import.
        lNumberOfBill = CInt(lSS)

        Dim lDoklad As tDokladVE = luow.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0}= ?", NameOf(tDokladVE.CisloFa)), lNumberOfBill))
        Dim lPol As tPolFS

        ' Reads settings and the current user through a separate unit. Objects from it are not
        ' assigned to the document directly; the bank account is re-fetched into luow by Oid so
        ' the document refers to an object of its own unit.
        Dim luow1 As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)

        If lDoklad Is Nothing Then

            lBRILETORCislo = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Invoices/CustomerId", lPoradie)
            If lBRILETORCislo.IsEmpty Then Return
            ' This call may replace luow, so the organization lookup below and every object
            ' created afterwards belong to the new unit.
            Dim lIDDOC As String = PohladajIdOrganizacie(xmlDoc, lBRILETORCislo)
            Dim lOrganizacia As tOrganizacia = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ?", NameOf(tOrganizacia.IdOrganizacie)), lIDDOC))
            If lOrganizacia Is Nothing Then Return


            Dim lhs_CcCode As String = PohladajHS_Cccode(xmlDoc, lIM_DoklVeNYIdentif)
            ' Looks up tHS by Cislo equal to the item's CCCode. If none is found, HS stays Nothing
            ' on the document.
            Dim lhs As tHS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0}= ?", NameOf(tHS.Cislo)), lhs_CcCode))
            If lhs Is Nothing Then

            End If

            lDoklad = New tDokladVE(luow)
            lDoklad.Oid = Guid.NewGuid
            lDoklad.Zaz_hpr = lIM_DoklVeNYIdentif
            lDoklad.Organizacia = lOrganizacia
            lDoklad.FakturacnaAdresa = lOrganizacia.FakturacnaAdresa
            lDoklad.ICDPH = lOrganizacia.ICDPH
            lDoklad.HS = lhs
            lDoklad.CisloFa = lNumberOfBill
            lDoklad.VS = lSS
            ' This keeps a trace of the source ids. Example: VS 1001, customer C7 and invoice 55
            ' give "VS:1001/BRILETOR:C7/Inv:55".
            lDoklad.Prevzal = "VS:" & lSS & "/" & "BRILETOR:" & lBRILETORCislo & "/Inv:" & lIM_DoklVeNYIdentif
            ' SPZ keeps only the invoice part, e.g. "/Inv:55".
            lDoklad.SPZ = "/Inv:" & lIM_DoklVeNYIdentif

            Dim lDocType As String
            lDocType = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Invoices/DocumentClass", lPoradie)

            Dim lTyp As tDokladTyp
            ' DocumentClass 1, 2 and 3 each map to a configured type code. The check box selects
            ' the "d" variant of each setting. Any other class always uses FenvariaTypDokladu3,
            ' whatever the check box says. An empty setting falls back to "200-00".
            Dim lTypDoklad As String = "200-00"

            'obyčajný         300-00 
            'preddavkova FA   330-00
            'vyúčtovacia FA   391-00
            Select Case lDocType
                ' The match is on the exact text "1", "2" or "3"; a value such as " 1" goes to
                ' Case Else. Example: class "2" with the box checked and an empty
                ' FenvariaTypDokladu2d gives "200-00".
                Case "1"
                    If ((BCheckEdit1.Checked)) Then
                        ParFenvariaTyp1 = luow1.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.FenvariaTypDokladu1d
                        If ParFenvariaTyp1.IsEmpty Then
                            lTypDoklad = "200-00"
                        Else
                            lTypDoklad = ParFenvariaTyp1
                        End If
                    Else
                        ParFenvariaTyp1 = luow1.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.FenvariaTypDokladu1
                        If ParFenvariaTyp1.IsEmpty Then
                            lTypDoklad = "200-00"
                        Else
                            lTypDoklad = ParFenvariaTyp1
                        End If
                    End If


                Case "2"
                    If ((BCheckEdit1.Checked)) Then
                        ParFenvariaTyp2 = luow1.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.FenvariaTypDokladu2d
                        If ParFenvariaTyp2.IsEmpty Then
                            lTypDoklad = "200-00"
                        Else
                            lTypDoklad = ParFenvariaTyp2
                        End If
                    Else
                        ParFenvariaTyp2 = luow1.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.FenvariaTypDokladu2
                        If ParFenvariaTyp2.IsEmpty Then
                            lTypDoklad = "200-00"
                        Else
                            lTypDoklad = ParFenvariaTyp2
                        End If
                    End If

                Case "3"
                    If ((BCheckEdit1.Checked)) Then
                        ParFenvariaTyp3 = luow1.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.FenvariaTypDokladu3d
                        If ParFenvariaTyp3.IsEmpty Then
                            lTypDoklad = "200-00"
                        Else
                            lTypDoklad = ParFenvariaTyp3
                        End If

                    Else
                        ParFenvariaTyp3 = luow1.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.FenvariaTypDokladu3
                        If ParFenvariaTyp3.IsEmpty Then
                            lTypDoklad = "200-00"
                        Else
                            lTypDoklad = ParFenvariaTyp3
                        End If

                    End If
                Case Else
                    ParFenvariaTyp3 = luow1.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.FenvariaTypDokladu3
                    If ParFenvariaTyp3.IsEmpty Then
                        lTypDoklad = "200-00"
                    Else
                        lTypDoklad = ParFenvariaTyp3
                    End If
            End Select

            ' If no type has the configured code, the type with code "200-00" is used instead.
            lTyp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDokladTyp.Kod)), lTypDoklad))
            If lTyp Is Nothing Then lTyp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDokladTyp.Kod)), "200-00"))
            lDoklad.Typ = lTyp

            ' The credit-note flag is copied from the type only when the check box is on;
            ' otherwise the new document keeps its own value.
            If (BCheckEdit1.Checked) Then
                lDoklad.Dobropis = lTyp.Dobropis
            End If

            '
            ' FENVARIA BUDEME NATVRDO PREDPOKLADAT, ZE BUDE MAT CHSAHOI CI CO UCET  
            Dim lbankUcet = luow1.AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia.HlavnyUcet
            ' Leaves before either commit below, so nothing of this invoice is committed by this
            ' method.
            If lbankUcet Is Nothing Then
                INFO.Zakaz("Nie je zadaný HLAVNÝ bankový účet vlastnej organizácie ...")
                Exit Sub
            End If
            lDoklad.VlastnyBU = luow.GetObjectByKey(Of tBankovyUcet)(lbankUcet.Oid)
            '
            ' SKLAD

            ParFenvariaSklad = luow1.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.FenvariaSklad
            Dim lSklad As String = ""

            ' The warehouse comes from the global FenvariaSklad setting. If that is empty, it comes
            ' from the current user's Oasis settings, and failing that it is "00".
            If ParFenvariaSklad.IsEmpty Then
                Dim lUzivatel As ObneDor.Fw.Data.tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(luow1)
                ' Looks up the current user's Oasis settings by the Uzivatel reference, using the
                ' object obtained from luow1.
                Dim lNSOL As tNastaveniaOasisUzivatel = luow1.FindObject(Of tNastaveniaOasisUzivatel)(CriteriaOperator.Parse(String.Format("Uzivatel = ?"), lUzivatel))
                If lNSOL Is Nothing OrElse lNSOL.Sklad Is Nothing Then
                    lSklad = "00"
                Else
                    lSklad = lNSOL.Sklad.Cislo
                End If
            Else
                lSklad = ParFenvariaSklad
            End If

            ' Marks the document as an invoice and not as a delivery note.
            lDoklad.FA = True
            lDoklad.DL = False

            ' These Now values are replaced by the XML dates below. Convert.ToDateTime parses with
            ' the current culture and throws on text it cannot parse.
            lDoklad.Datum = Now
            lDoklad.DatumDanPln = Now
            lDoklad.DatumV = Now

            Dim lDOD_Issue As String
            Dim lDueDate As String
            Dim lVatDate As String
            lDOD_Issue = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Invoices/DateOfIssue", lPoradie)
            lDueDate = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Invoices/DueDate", lPoradie)
            lVatDate = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Invoices/VATDate", lPoradie)
            ' Datum and DatumDanPln both come from VATDate, DatumV from DateOfIssue, and the due
            ' date from DueDate.
            lDoklad.Datum = Convert.ToDateTime(lVatDate)
            lDoklad.DatumV = Convert.ToDateTime(lDOD_Issue)
            lDoklad.DatumSplatnosti = Convert.ToDateTime(lDueDate)
            lDoklad.DatumDanPln = Convert.ToDateTime(lVatDate)
            lPol = New tPolFS(luow)
            lPol.SetDokladFenrevel(lDoklad)
            ParFenvariaKarta = luow1.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.FenvariaKarta

            Dim lKarta As tKarta
            If ParFenvariaKarta.IsEmpty Then
                ' The card is the first one whose catalogue number starts with the FenvariaKarta
                ' setting, or with the fixed prefix when the setting is empty, in the chosen
                ' warehouse.
                lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("StartsWith({0}.{1}, ?) And ({2}.{3} = ?)", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo), NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)), "Tehosko", lSklad))
            Else
                lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("StartsWith({0}.{1}, ?) And ({2}.{3} = ?)", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo), NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)), ParFenvariaKarta, lSklad))
            End If

            ' Falls back to the card whose catalogue number is exactly "." in the same warehouse.
            ' That lookup may still return Nothing, which the null-conditional check below allows
            ' for.
            If lKarta Is Nothing Then
                'CHYBA...
                lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo), NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)), ".", lSklad))
                lPol.SkladKarta = lKarta
            Else
                lPol.SkladKarta = lKarta
            End If

            If lKarta?.Katalog IsNot Nothing Then lPol.MJ = lKarta.Katalog.MJ

            ' Set to 1 here and turned into -1 below when the amount is negative.
            lPol.Vydaj = 1


            ' Cena bez DPH
            ' Cena DPH
            Dim lPrice_without_vat As Decimal = 0
            Dim lVat1Base As String
            Dim lVat1Price As String
            lVat1Base = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Invoices/Vat1Base", lPoradie)
            lVat1Price = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Invoices/Vat1Price", lPoradie)
            ' Dots are replaced with commas before Convert.ToDecimal, which uses the current
            ' culture. Example: "123.45" becomes "123,45", which reads as 123.45 only under a
            ' culture whose decimal separator is a comma.
            lPrice_without_vat = Convert.ToDecimal(Retazce.ChrTran(lVat1Base, ".", ","))

            ' A non-zero Vat1Base gives the item's prices and the type's base VAT rate. Otherwise
            ' the VAT0Base value fills both prices with the 0 % rate. Example: Vat1Base "0" and
            ' VAT0Base "50.00" give CenaBezDph 50 at 0 %.
            If lPrice_without_vat <> 0 Then
                lPol.CenaBezDph = Convert.ToDecimal(Retazce.ChrTran(lVat1Base, ".", ","))
                lPol.CenaDph = Convert.ToDecimal(Retazce.ChrTran(lVat1Price, ".", ","))
                If lDoklad.Typ.DphSadzbaZakladna IsNot Nothing Then
                    lPol.DphSadzba = lDoklad.Typ.DphSadzbaZakladna
                End If

            Else
                lVat1Base = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Invoices/VAT0Base", lPoradie)
                lVat1Price = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Invoices/VAT0Base", lPoradie)
                lPrice_without_vat = Convert.ToDecimal(Retazce.ChrTran(lVat1Base, ".", ","))
                If lPrice_without_vat <> 0 Then
                    lPol.CenaBezDph = Convert.ToDecimal(Retazce.ChrTran(lVat1Base, ".", ","))
                    lPol.CenaDph = Convert.ToDecimal(Retazce.ChrTran(lVat1Price, ".", ","))
                    lPol.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), 0))
                End If
            End If

            ' lPrice_without_vat holds the value from whichever branch ran. Example: a base of
            ' -100.00 gives Vydaj -1 and CenaBezDph 100, moving the sign from the price to Vydaj.
            If lPrice_without_vat < 0 Then
                lPol.Vydaj = -1
                lPol.CenaBezDph = Math.Abs(lPol.CenaBezDph)
                lPol.CenaDph = Math.Abs(lPol.CenaDph)
            End If
            '
            ' opravna fakutura - 
            ' DISCOUNT -  CREDIT NOTE - 
            ' 
            If (lDoklad.Dobropis) Then
                lPol.CisloPovodnejFA = lXML.GetElementValueByPath("//FenvariaInvoicingExport/Invoices/PreviousDocument", lPoradie)
            End If

            lDoklad.Polozky.Add(lPol)
            ' Recalculates after the item is added, so the totals include it before the first
            ' commit.
            lDoklad.Prepocet()
            luow.CommitChanges()
            ' The flag is set only after the first commit, so Prepocet and that commit run with it
            ' off. CisloFa and VS are then assigned again and saved by a second commit.
            lDoklad.AplikacnaLogikaVypnuta = True

            '
            ' Docasne zaradime
            lDoklad.CisloFa = lNumberOfBill
            lDoklad.VS = lSS
            luow.CommitChanges()

        End If

    End Sub

    ''' <summary>
    ''' The dialog opens at the current directory text. Only OK changes the box; Cancel leaves it as
    ''' it was.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim FileDialogFa As New FolderBrowserDialog
        FileDialogFa.RootFolder = Environment.SpecialFolder.MyComputer
        FileDialogFa.ShowNewFolderButton = True
        FileDialogFa.Description = "Adresár pre import"
        FileDialogFa.SelectedPath = BButtonEditAdresar.Text

        If FileDialogFa.ShowDialog = DialogResult.OK Then BButtonEditAdresar.Text = FileDialogFa.SelectedPath
    End Sub

    ''' <summary>
    ''' On success, shows the summary and closes the form. On failure, shows the text as a blocking
    ''' message and keeps the form open so the user can retry.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim lTextNavrat As String = String.Empty
        Dim lOk As Boolean

        If Not Validator() Then Return

        lOk = ImportSpusti1(BButtonEditAdresar.Text _
                            , BButtonEditSubor.Text _
                            , lTextNavrat _
                            )

        If lOk Then
            Info.Oznam(lTextNavrat)
            Me.Close()
        Else
            Info.Zakaz(lTextNavrat)
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Starts in the directory box's folder, or in My Documents when that box is empty. Only the
    ''' file's name, without its folder, is written to the box, so the import reads it from the
    ''' directory box's folder.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim lCestaNastav As String
        Dim lSetup As New OpenFileDialog()
        If BButtonEditAdresar.Text <> "" Then
            lCestaNastav = BButtonEditAdresar.Text
        Else
            'Moje dokumenty  = CSIDL_PERSONAL 
            lCestaNastav = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        lSetup.InitialDirectory = lCestaNastav
        lSetup.Filter = "XML súbor (*.xml)|*.xml"
        lSetup.FilterIndex = 1
        lSetup.RestoreDirectory = True
        lSetup.Multiselect = False  ' pre jeden record 
        If lSetup.ShowDialog = DialogResult.OK Then
            Dim lsetupexe As String
            Dim lSuborInfo As FileInfo = Nothing
            Dim lFileVstup As IO.Stream
            If lSetup.FileNames.Length = 1 Then
                ' The file is opened only to test that it can be opened. A failure, for example
                ' while another process holds it, leads to the message below, and the stream is
                ' closed right after the name is taken.
                Try
                    ' Create a file Stream.
                    lFileVstup = lSetup.OpenFile()
                Catch
                    lFileVstup = Nothing
                End Try
                If lFileVstup IsNot Nothing Then
                    lsetupexe = lSetup.FileName
                    lSuborInfo = New FileInfo(lsetupexe)
                    BButtonEditSubor.Text = lSuborInfo.Name

                    lFileVstup.Close()
                    lFileVstup.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Does nothing. VytvorDokladXML reads BCheckEdit1.Checked directly for each invoice.
    ''' </summary>
    Private Sub BCheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEdit1.CheckedChanged

    End Sub
End Class
End Namespace
