' Declares the fields of the partial, designer-generated EditDoklad form, which inherits
' _frmEditDetail: public fields that outside code can set, two protected FinstatSdKontrola
' objects, and private tHS and XpViewSun fields.
Imports DevExpress.Utils
Imports DevExpress.Utils.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Container
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditDoklad
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer

    Public lSomFA As Boolean  'objekt.vytvoril = Prihlaseny ciselnik


    Public pXPCollectioPreTypDokladu As XPCollectionSun
    Public CriteriaTypDokladu As DevExpress.Data.Filtering.CriteriaOperator
    Public oZlavyHelperWinOasis As ZlavyHelperWinOasis

    'bg kotnrola
    Protected BGKontrolaICO As FinstatSdKontrola
    Protected BGKontrolaICDPH As FinstatSdKontrola

    Private _VlastneHS As ObneDor.EcoSun.Data.tHS

    ''' <summary>
    ''' These four XpViewSun fields are private, so only the parts of this partial class can reach
    ''' them.
    ''' </summary>
    Private _VlastneBankUcty As XpViewSun
    Private _BankUcty As XpViewSun
    Private _AdresyAll As XpViewSun
    Private _Adresy As XpViewSun

End Class
End Namespace
