' The designer files name the part's resources as Global.ObneDor.My.Resources.Resources.X, and the files of
' Namespace SelneRix.Win.Pu as My.Resources.Resources.X (ObneDor.My): the part's resources designer stands in
' ObneDor.EcoSun.Win.Pu.My.Resources (see ../MyComputerPu.vb); these names read the same entries there.
Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' HideModuleName keeps the module's own name out of IntelliSense. Visual Basic promotes a
    ''' module's members into the namespace that encloses it, so code that reaches ObneDor.My can
    ''' write either My.Resources.Resources.X or My.Resources.X, and both forms land on the
    ''' properties below.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        ''' <summary>
        ''' Each property is a read-only pass-through with no backing field and no cache of its own.
        ''' Every read goes to the matching property of the Pu resources class and returns whatever
        ''' that property returns.
        ''' </summary>
        Friend ReadOnly Property Action_Close() As Global.System.Drawing.Bitmap
            Get
                ' The Global prefix makes the lookup start at the root namespace. Without it, the
                ' name My could be found first as a nearer My namespace. With it, the path names
                ' the Pu designer's class directly.
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.Action_Close
            End Get
        End Property

        Friend ReadOnly Property BO_Note() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.BO_Note
            End Get
        End Property

        Friend ReadOnly Property BO_Organization() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.BO_Organization
            End Get
        End Property

        ''' <summary>
        ''' With Option Strict On, the target must already be typed Bitmap. If the designer's entry
        ''' ever becomes another type, this line stops compiling instead of converting implicitly.
        ''' </summary>
        Friend ReadOnly Property DphDoklad() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.DphDoklad
            End Get
        End Property

        Friend ReadOnly Property MV_11() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.MV_11
            End Get
        End Property

        Friend ReadOnly Property MV_2() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.MV_2
            End Get
        End Property

        Friend ReadOnly Property MV_4() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.MV_4
            End Get
        End Property

        Friend ReadOnly Property P9() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.P9
            End Get
        End Property

        Friend ReadOnly Property PO2025_131() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.PO2025_131
            End Get
        End Property

        Friend ReadOnly Property PO2025_20() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.PO2025_20
            End Get
        End Property

        Friend ReadOnly Property Paper_Clip() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.Paper_Clip
            End Get
        End Property

        Friend ReadOnly Property Suvaha() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.Suvaha
            End Get
        End Property

        Friend ReadOnly Property Vysledovka() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.Vysledovka
            End Get
        End Property

        ''' <summary>
        ''' Names such as _14 and _15 must match the designer's property names exactly, leading
        ''' underscore included. When a resource is renamed or added in the Pu designer, it needs a
        ''' property of the same name here, or code that reaches it through the ObneDor.My path
        ''' fails to compile.
        ''' </summary>
        Friend ReadOnly Property _14() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources._14
            End Get
        End Property

        Friend ReadOnly Property _15() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources._15
            End Get
        End Property

        Friend ReadOnly Property apply_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.apply_16x16
            End Get
        End Property

        Friend ReadOnly Property autosum_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.autosum_16x16
            End Get
        End Property

        Friend ReadOnly Property autosum_32x32() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.autosum_32x32
            End Get
        End Property

        Friend ReadOnly Property delete_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.delete_16x16
            End Get
        End Property

        Friend ReadOnly Property dpfob23_01() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.dpfob23_01
            End Get
        End Property

        Friend ReadOnly Property dpfob23_02() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.dpfob23_02
            End Get
        End Property

        Friend ReadOnly Property dpfob23_05() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.dpfob23_05
            End Get
        End Property

        Friend ReadOnly Property dpfob23_06() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.dpfob23_06
            End Get
        End Property

        Friend ReadOnly Property dpfob23_09() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.dpfob23_09
            End Get
        End Property

        Friend ReadOnly Property dpfob25_051() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.dpfob25_051
            End Get
        End Property

        Friend ReadOnly Property dpfob25_061() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.dpfob25_061
            End Get
        End Property

        Friend ReadOnly Property dpfob25_071() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.dpfob25_071
            End Get
        End Property

        Friend ReadOnly Property dppo20_01() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.dppo20_01
            End Get
        End Property

        Friend ReadOnly Property dppo20_11() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.dppo20_11
            End Get
        End Property

        Friend ReadOnly Property dppo20_12() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.dppo20_12
            End Get
        End Property

        Friend ReadOnly Property dppo21_06() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.dppo21_06
            End Get
        End Property

        Friend ReadOnly Property dppo21_07() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.dppo21_07
            End Get
        End Property

        Friend ReadOnly Property hlkniha() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.hlkniha
            End Get
        End Property

        Friend ReadOnly Property kontacia() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.kontacia
            End Get
        End Property

        Friend ReadOnly Property pol() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.pol
            End Get
        End Property

        ''' <summary>
        ''' This is the last entry. The module and its properties are Friend, so only code in this
        ''' assembly can reach these names.
        ''' </summary>
        Friend ReadOnly Property saldokonto() As Global.System.Drawing.Bitmap
            Get
                Return Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.saldokonto
            End Get
        End Property

    End Module

End Namespace
