Option Strict On
Option Explicit On

Imports System

Namespace EcoSun.Win.Pu.My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ObneDor.EcoSun.Win.Pu.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property _1() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("1", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _10() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("10", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _11() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("11", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _12() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("12", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _13() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("13", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _14() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("14", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _15() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("15", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _16() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("16", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _17() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("17", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _18() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("18", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _2() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("2", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _3() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _4() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("4", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _5() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("5", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _6() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("6", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _7() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("7", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _8() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("8", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _9() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("9", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Action_Close() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_Close", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property add() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property add_16x16() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add_16x16", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property addheader_16x16() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("addheader_16x16", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property addheader_32x32() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("addheader_32x32", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property apply_16x16() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("apply_16x16", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property autosum_16x16() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("autosum_16x16", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property autosum_32x32() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("autosum_32x32", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property bank_import() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bank_import", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property bank_vypis() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bank_vypis", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property bank_vypis_tb() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bank-vypis-tb", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BO_Note() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BO_Note", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property BO_Organization() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BO_Organization", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property collapsefieldpivottable_16x16() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("collapsefieldpivottable_16x16", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property delete_16x16() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete_16x16", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property delete_32x32() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete_32x32", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property DMV21_01() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DMV21_01", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property DMV21_02() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DMV21_02", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property DMV21_03() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DMV21_03", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property DMV21_04() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DMV21_04", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob23_01() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob23_01", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob23_02() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob23_02", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob23_03() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob23_03", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob23_04() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob23_04", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob23_05() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob23_05", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob23_06() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob23_06", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob23_07() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob23_07", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob23_08() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob23_08", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob23_09() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob23_09", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob23_10() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob23_10", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob23_11() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob23_11", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob23_12() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob23_12", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob23_13() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob23_13", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob23_14() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob23_14", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob23_15() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob23_15", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob23_16() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob23_16", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob23_17() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob23_17", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob23_18() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob23_18", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_01() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_01", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_011() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_011", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_02() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_02", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_021() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_021", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_03() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_03", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_031() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_031", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_04() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_04", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_041() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_041", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_05() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_05", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_051() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_051", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_06() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_06", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_061() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_061", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_07() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_07", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_071() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_071", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_08() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_08", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_081() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_081", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_09() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_09", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_091() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_091", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_10() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_10", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_101() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_101", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_11() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_11", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_111() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_111", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_12() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_12", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_121() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_121", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_13() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_13", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_131() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_131", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_14() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_14", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_141() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_141", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_15() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_15", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_151() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_151", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_16() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_16", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_161() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_161", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_17() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_17", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_171() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_171", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_18() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_18", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_181() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_181", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_19() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_19", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_191() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_191", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_20() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_20", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dpfob25_201() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dpfob25_201", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property DphDoklad() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DphDoklad", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo20_01() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo20_01", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo20_02() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo20_02", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo20_03() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo20_03", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo20_04() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo20_04", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo20_05() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo20_05", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo20_06() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo20_06", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo20_07() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo20_07", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo20_08() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo20_08", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo20_09() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo20_09", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo20_10() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo20_10", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo20_11() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo20_11", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo20_12() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo20_12", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo20_13() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo20_13", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo20_14() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo20_14", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo20_15() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo20_15", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo20_16() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo20_16", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo21_01() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo21_01", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo21_02() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo21_02", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo21_03() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo21_03", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo21_04() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo21_04", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo21_05() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo21_05", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo21_06() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo21_06", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo21_07() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo21_07", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo21_08() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo21_08", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo21_09() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo21_09", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo21_10() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo21_10", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo21_11() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo21_11", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo21_12() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo21_12", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo21_13() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo21_13", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo21_14() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo21_14", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo21_15() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo21_15", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo21_16() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo21_16", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo22_01() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo22_01", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo22_02() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo22_02", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo22_03() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo22_03", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo22_04() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo22_04", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo22_05() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo22_05", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo22_06() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo22_06", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo22_07() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo22_07", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo22_08() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo22_08", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo22_09() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo22_09", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo22_10() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo22_10", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo22_11() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo22_11", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo22_12() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo22_12", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo22_13() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo22_13", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo22_14() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo22_14", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo22_15() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo22_15", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo22_16() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo22_16", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dppo22_17() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dppo22_17", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property hidedetail_16x16() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hidedetail_16x16", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property hlkniha() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hlkniha", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property insertsectionbreakcontinuous_16x16() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("insertsectionbreakcontinuous_16x16", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property kontacia() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kontacia", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Lock() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Lock", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MV_1() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MV-1", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MV_11() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MV-11", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MV_2() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MV-2", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MV_3() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MV-3", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MV_31() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MV-31", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property MV_4() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MV-4", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property next_16x16() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("next_16x16", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property P1() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P1", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property P10() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P10", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property P11() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P11", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property P12() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P12", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property P13() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P13", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property P14() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P14", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property P15() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P15", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property P16() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P16", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property P17() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P17", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property P18() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P18", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property P19() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P19", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property P2() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P2", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property P3() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P3", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property P4() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P4", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property P5() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P5", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property P6() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P6", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property P7() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P7", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property P8() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P8", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property P9() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("P9", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Paper_Clip() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Paper Clip", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PO2025_1() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PO2025-1", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PO2025_10() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PO2025-10", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PO2025_11() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PO2025-11", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PO2025_12() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PO2025-12", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PO2025_13() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PO2025-13", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PO2025_131() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PO2025-131", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PO2025_14() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PO2025-14", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PO2025_15() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PO2025-15", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PO2025_16() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PO2025-16", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PO2025_17() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PO2025-17", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PO2025_18() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PO2025-18", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PO2025_19() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PO2025-19", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PO2025_2() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PO2025-2", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PO2025_20() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PO2025-20", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PO2025_3() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PO2025-3", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PO2025_4() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PO2025-4", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PO2025_5() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PO2025-5", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PO2025_6() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PO2025-6", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PO2025_7() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PO2025-7", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PO2025_71() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PO2025-71", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PO2025_8() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PO2025-8", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PO2025_9() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PO2025-9", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pokladna() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pokladna", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property pol() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pol", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property prev_16x16() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("prev_16x16", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property remove() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("remove", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property remove_16x16() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("remove_16x16", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property saldodel() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("saldodel", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property saldokonto() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("saldokonto", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property saldoparovanie() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("saldoparovanie", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property saldoplus() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("saldoplus", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Suvaha() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Suvaha", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property uzfo14_01() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("uzfo14_01", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property uzfo14_02() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("uzfo14_02", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property uzfo14_03() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("uzfo14_03", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Vysledovka() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Vysledovka", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
