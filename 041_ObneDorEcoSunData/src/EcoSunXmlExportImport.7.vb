' Helpers for the XML import that turn parsed XML structures into persistent XPO objects inside
' the caller's unit of work. Most of them share one pattern. They first look up an existing record
' by its natural key, such as a number, currency code, IBAN, percentage or code. Only when the
' DruhOperacie mode is Import_KompletVrataneOid do they fall back to a lookup by the Oid carried
' in the XML, and only in that mode do they copy that Oid onto a newly created object. A missing
' XML input yields Nothing, and unmatched DPH plnenie codes raise an exception instead of being
' created.
Imports System.Linq.Expressions
Imports System.Xml.Serialization
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.EcosunXmlBase
Imports ObneDor.Fw.Data

Partial Public Class EcoSunXmlExportImport
    Inherits ObneDor.EcoSun.Data.EcosunXmlBase


#Region "Private metódy"

    ''' <summary>
    ''' Always creates a new tKomunikacneCislo without looking for an existing one, and only when
    ''' the XML number is non-empty. A missing xmlCislo makes the null-conditional test Nothing,
    ''' which the If treats as false, so the method returns Nothing.
    ''' </summary>
    Private Function VytvorKomunikacneCislo(uow As UnitOfWorkEcoSun,
                                            org As tOrganizacia,
                                            typ As eTypCisla,
                                            xmlCislo As EcosunXmlStruktury.XmlKomunikacneCislo) As tKomunikacneCislo

        'ktroba nemôže vniknúť z lambdový výrazu, takže to obídeme takto:
        Dim q1 As eTypCisla = typ

        Dim cislo As tKomunikacneCislo = Nothing
        If xmlCislo?.Cislo.IsNotEmpty Then
            cislo = New tKomunikacneCislo(uow)
            If DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then cislo.Oid = xmlCislo.Oid
            cislo.Cislo = xmlCislo.Cislo
            ' The type is resolved by TypID, and if no tTypCisla row has that ID, TypCisla stays
            ' Nothing without an error.
            cislo.TypCisla = (From tc In New XPQuery(Of tTypCisla)(uow) Where tc.TypID = q1).FirstOrDefault
            cislo.Organizacia = org
        End If

        Return cislo
    End Function


    Private Function NajdiAleboVytvorHS(uow As UnitOfWorkEcoSun, xmlHS As EcosunXmlStruktury.XmlHS) As tHS
        If xmlHS Is Nothing Then Return Nothing

        ' The natural key wins over the Oid, so a record with the same Cislo is reused even when
        ' its Oid differs from the one in the XML.
        Dim hs = (From x In New XPQuery(Of tHS)(uow) Where x.Cislo = xmlHS.Cislo).FirstOrDefault
        If hs Is Nothing AndAlso DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
            hs = (From x In New XPQuery(Of tHS)(uow) Where x.Oid = xmlHS.Oid).FirstOrDefault
        End If

        ' An existing record found by either lookup is returned unchanged, and its Nazov is not
        ' updated from the XML.
        If hs Is Nothing Then
            hs = New tHS(uow)
            If DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then hs.Oid = xmlHS.Oid
            hs.Cislo = xmlHS.Cislo
            hs.Nazov = xmlHS.Nazov
        End If

        Return hs
    End Function


    Private Function NajdiAleboVytvorMenu(uow As UnitOfWorkEcoSun, xmlMena As EcosunXmlStruktury.XmlMena) As tMena
        If xmlMena Is Nothing Then Return Nothing

        Dim mena = (From x In New XPQuery(Of tMena)(uow) Where x.KodMeny = xmlMena.KodMeny).FirstOrDefault
        If mena Is Nothing AndAlso DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
            mena = (From x In New XPQuery(Of tMena)(uow) Where x.Oid = xmlMena.Oid).FirstOrDefault
        End If
        If mena Is Nothing Then
            mena = New tMena(uow)
            If DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
                mena.Oid = xmlMena.Oid
            Else
                ' Unlike the other helpers, currency always gets an explicit fresh Guid outside
                ' full import mode.
                mena.Oid = Guid.NewGuid
            End If
            mena.KodMeny = xmlMena.KodMeny
            mena.Nazov = xmlMena.Nazov
            ' New currencies default to a unit count of 1.
            mena.PocetMeny = 1
        End If

        Return mena
    End Function


    ''' <summary>
    ''' This overload works from a bare currency code, so there is no Oid fallback and the code
    ''' doubles as the name. An empty string is still looked up and created, and only Nothing
    ''' short-circuits.
    ''' </summary>
    Private Function NajdiAleboVytvorMenu(uow As UnitOfWorkEcoSun, sMena As String) As tMena
        If sMena Is Nothing Then Return Nothing

        Dim mena = (From x In New XPQuery(Of tMena)(uow) Where x.KodMeny = sMena).FirstOrDefault
        If mena Is Nothing Then
            mena = New tMena(uow)
            mena.Oid = Guid.NewGuid
            mena.KodMeny = sMena
            mena.Nazov = sMena
            mena.PocetMeny = 1
        End If

        Return mena
    End Function


    Private Function NajdiAleboVytvorBankovyUcet(uow As UnitOfWorkEcoSun,
                                                 org As tOrganizacia,
                                                 xmlBU As EcosunXmlStruktury.XmlBankovyUcet) As tBankovyUcet
        ' Returns Nothing when the XML account, its IBAN or the owning organization is missing.
        If xmlBU Is Nothing OrElse (xmlBU?.IBAN.IsEmpty) OrElse org Is Nothing Then Return Nothing

        ' An account found by IBAN is returned as is, even if it belongs to a different
        ' organization than org.
        Dim ucet = (From x In New XPQuery(Of tBankovyUcet)(uow) Where x.IBAN = xmlBU.IBAN).FirstOrDefault

        If ucet Is Nothing AndAlso DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
            ucet = (From x In New XPQuery(Of tBankovyUcet)(uow) Where x.Oid = xmlBU.Oid).FirstOrDefault
        End If

        If ucet Is Nothing Then
            ucet = New tBankovyUcet(uow)
            If DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
                ucet.Oid = xmlBU.Oid
            End If
            ucet.IBAN = xmlBU.IBAN
            ucet.Organizacia = org
            ' A new account is also added to the organization's BankoveUcty collection, besides
            ' setting its Organizacia reference.
            org.BankoveUcty.Add(ucet)
        End If

        Return ucet
    End Function


    Private Function NajdiAleboVytvorDphSadzbu(uow As UnitOfWorkEcoSun, xmlDph As EcosunXmlStruktury.XmlSadzbaDph) As tDphSadzba
        If xmlDph Is Nothing Then Return Nothing

        ' Rates are matched by percentage alone, so an existing rate with the same Percento is
        ' reused regardless of its validity dates.
        Dim dph = (From x In New XPQuery(Of tDphSadzba)(uow) Where x.Percento = xmlDph.Percento).FirstOrDefault
        If dph Is Nothing AndAlso DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
            dph = (From x In New XPQuery(Of tDphSadzba)(uow) Where x.Oid = xmlDph.Oid).FirstOrDefault
        End If
        If dph Is Nothing Then
            dph = New tDphSadzba(uow)
            If DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
                dph.Oid = xmlDph.Oid
            End If
            dph.Percento = xmlDph.Percento
            ' A created rate is valid from Date.MinValue until a hundred years after the import
            ' day, making it effectively open-ended.
            dph.PlatnostOd = Date.MinValue
            dph.PlatnostDo = Today.AddYears(100)
        End If

        Return dph
    End Function


    Private Function NajdiAleboVytvorDphPlnenie(uow As UnitOfWorkEcoSun, xmlDphPln As EcosunXmlStruktury.XmlDphPlnenie) As tDphPlnenie
        If xmlDphPln Is Nothing Then Return Nothing

        Dim dphPln = (From x In New XPQuery(Of tDphPlnenie)(uow) Where x.Kod = xmlDphPln.Kod).FirstOrDefault
        If dphPln Is Nothing AndAlso DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
            dphPln = (From x In New XPQuery(Of tDphPlnenie)(uow) Where x.Oid = xmlDphPln.Oid).FirstOrDefault
        End If
        If dphPln Is Nothing Then
            ' DPH plnenie records are never created here, so an unknown code aborts the caller
            ' with this exception, naming the code.
            Throw New Exception(String.Format("Nenašlo sa DPH plnenie s kódom {0}", xmlDphPln.Kod))
        End If

        Return dphPln
    End Function


    Private Function NajdiAleboVytvorMJ(uow As UnitOfWorkEcoSun, xmlMJ As EcosunXmlStruktury.XmlMJ) As tMJ
        If xmlMJ Is Nothing Then Return Nothing

        ' Units of measure follow the same order: code first, then Oid in full mode, then creation
        ' with code and name.
        Dim mJ = (From x In New XPQuery(Of tMJ)(uow) Where x.Kod = xmlMJ.Kod).FirstOrDefault
        If mJ Is Nothing AndAlso DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
            mJ = (From x In New XPQuery(Of tMJ)(uow) Where x.Oid = xmlMJ.Oid).FirstOrDefault
        End If
        If mJ Is Nothing Then
            mJ = New tMJ(uow)
            If DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
                mJ.Oid = xmlMJ.Oid
            End If
            mJ.Kod = xmlMJ.Kod
            mJ.Nazov = xmlMJ.Nazov
        End If

        Return mJ
    End Function

#End Region

End Class
