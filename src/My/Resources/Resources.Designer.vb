Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  このクラスで使用されているキャッシュされた ResourceManager インスタンスを返します。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Selnerel.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  厳密に型指定されたこのリソース クラスを使用して、すべての検索リソースに対し、
        '''  現在のスレッドの CurrentUICulture プロパティをオーバーライドします。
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
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _10573333_679134148845249_1324249080_n() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10573333_679134148845249_1324249080_n", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _10579353_677629732329024_768670178_n() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10579353_677629732329024_768670178_n", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _10589585_677630005662330_1730830127_n() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10589585_677630005662330_1730830127_n", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _10589892_677629998995664_2015205860_n() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10589892_677629998995664_2015205860_n", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _10590006_679134145511916_284026246_n() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10590006_679134145511916_284026246_n", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _10590057_677630002328997_1647348483_n() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10590057_677630002328997_1647348483_n", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _10602587_679134182178579_1562990259_n() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10602587_679134182178579_1562990259_n", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _10603063_679134248845239_691656595_n() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10603063_679134248845239_691656595_n", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _10647728_702560626502601_1170199561_n() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_10647728_702560626502601_1170199561_n", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _1079492_570071606418171_405229810_n() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_1079492_570071606418171_405229810_n", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _1081732_569964903095508_792263003_a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_1081732_569964903095508_792263003_a", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _1472347_542736992484966_2042916428_t() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_1472347_542736992484966_2042916428_t", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _1558815_570071553084843_1228781935_n() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_1558815_570071553084843_1228781935_n", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _1620120_569965363095462_1913275_t() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_1620120_569965363095462_1913275_t", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _1c5ce4782d8d51b6f1140b63b2fdffa8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_1c5ce4782d8d51b6f1140b63b2fdffa8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _1weekPopup() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_1weekPopup", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _488() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_488", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _488ボタンなし() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_488ボタンなし", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _50_448() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_50_448", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _50_696() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_50_696", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _50_706() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_50_706", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _736() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_736", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _736ボタンなし() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_736ボタンなし", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _746() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_746", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _746ボタンなし() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_746ボタンなし", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property _sub() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_sub", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property Academic() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Academic", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property agni() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("agni", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property avast() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("avast", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property avg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("avg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property avira() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("avira", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property backskin() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("backskin", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property bit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bit", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property close() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("close", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property closeSM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("closeSM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property closeSW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("closeSW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property cpuBS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cpuBS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property cpucannot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cpucannot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property cpuL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cpuL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property cpuLM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cpuLM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property cpunow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cpunow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property cpuScannot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cpuScannot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property cpuSM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cpuSM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property cpuSW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cpuSW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property dangoバツ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dangoバツ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property dango中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dango中", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property dango大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dango大", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property dango小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dango小", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property deleteBS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("deleteBS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property deletecannot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("deletecannot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property deleteL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("deleteL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property deleteLM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("deleteLM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property deletenow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("deletenow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property deleteScannot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("deleteScannot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property deleteSM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("deleteSM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property deleteSW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("deleteSW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property diagnosisSM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("diagnosisSM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property diagnosisSW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("diagnosisSW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property disProtect() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("disProtect", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property eset() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("eset", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property executionSM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("executionSM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property executionSW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("executionSW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property extend() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("extend", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property g_MA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("g_MA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property g_MN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("g_MN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property g_TA() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("g_TA", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property gardato() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gardato", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property getlisence() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("getlisence", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property gt() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("gt", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property GT_Menu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GT_Menu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property GT_P() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GT_P", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property GT_SP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GT_SP", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property HDD_Premium() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HDD_Premium", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property HDD_Protect() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HDD_Protect", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property HDD_Tune() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HDD_Tune", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property HDD01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HDD01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property HDD02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HDD02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property health() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("health", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property help() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("help", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property IMEマウス() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IMEマウス", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property IMEリンク() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IMEリンク", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property IME標準() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IME標準", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property IME現在地() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IME現在地", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property IME素材() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IME素材", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property infoBS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("infoBS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property infoL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("infoL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property infoLM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("infoLM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property infonow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("infonow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property kaisoku() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("kaisoku", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property kt() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("kt", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property licenseL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("licenseL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property licenseSW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("licenseSW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property lisenceBS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lisenceBS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property lisenceLM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lisenceLM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property lisencenow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lisencenow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property lisenceSM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lisenceSM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property mailBS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mailBS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property mailL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mailL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property mailLM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mailLM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property mailnow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mailnow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property mailSM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mailSM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property mailSW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mailSW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property main() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("main", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property markSW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("markSW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property SELNERELPREMIUM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SELNERELPREMIUM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property SELNERELPROTECT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SELNERELPROTECT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property SELNERELTUNE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SELNERELTUNE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property SELNERELのみ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SELNERELのみ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property mausover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mausover", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property mcf() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mcf", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property mousoku() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mousoku", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property mousokuIco() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("mousokuIco", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property mousover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mousover", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property mpl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mpl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property mpm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mpm", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property mps() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mps", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property mse() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mse", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property mtl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mtl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property mtm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mtm", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property mts() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mts", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property necfru() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("necfru", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property nf() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("nf", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property nln() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("nln", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property norman() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("norman", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property norton() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("norton", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property PCPre() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("PCPre", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property PCPro() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("PCPro", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property PCTune() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("PCTune", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property Pre() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pre", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property premium() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("premium", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property Pro() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pro", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property protect() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("protect", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property protect1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("protect1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property protect2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("protect2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property protect3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("protect3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property protect4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("protect4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property protect41() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("protect41", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property pulusSM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pulusSM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property pulusSW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pulusSW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property radix() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("radix", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property radix_c() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("radix_c", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property radix_n() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("radix_n", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property radix_o() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("radix_o", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property rdx() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("rdx", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property reloadSM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("reloadSM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property reloadSW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("reloadSW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property roolbackBS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("roolbackBS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property roolbackcannot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("roolbackcannot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property roolbackLM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("roolbackLM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property roolbacknow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("roolbacknow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property roolbackScannot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("roolbackScannot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property roolbackSM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("roolbackSM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property roolbackSW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("roolbackSW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property roolbuckL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("roolbuckL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property rs() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("rs", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property sb() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("sb", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property se() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("se", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property shiestバツ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shiestバツ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property shiest中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shiest中", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property shiest大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shiest大", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property shiest小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shiest小", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property sksk() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("sksk", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property sm() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("sm", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property smile_express_Menu_50x686() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("smile_express_Menu_50x686", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property smile_express_Menu_50x736() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("smile_express_Menu_50x736", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property smile_express_Popup_50x438() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("smile_express_Popup_50x438", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property smile_express_Popup_50x488() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("smile_express_Popup_50x488", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property smile_express_Splash_50x696() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("smile_express_Splash_50x696", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property smile_express_Splash_50x746() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("smile_express_Splash_50x746", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property smileboost() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("smileboost", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property speedupnow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("speedupnow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property speedupSM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("speedupSM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property speedupSW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("speedupSW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property sso() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("sso", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property startL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property startupBS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startupBS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property startupcannot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startupcannot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property startupLM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startupLM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property startupnow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startupnow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property startupScannot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startupScannot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property startupSM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startupSM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property startupSW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startupSW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property sw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sw", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property sw1() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("sw1", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property tm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tm", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property Tune() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tune", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property tuneBS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tuneBS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property tunecannot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tunecannot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property tunecSｃannot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tunecSｃannot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property tuneL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tuneL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property tuneLM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tuneLM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property tunenow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tunenow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property tuneSM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tuneSM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property tuneSW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tuneSW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property tunev() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tunev", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property UACマウス() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UACマウス", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property UACリンク() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UACリンク", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property UAC標準() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UAC標準", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property UAC現在地() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UAC現在地", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property UAC素材01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UAC素材01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property UAC素材02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UAC素材02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property uninstallBS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("uninstallBS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property uninstallcannot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("uninstallcannot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property uninstallL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("uninstallL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property uninstallLM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("uninstallLM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property uninstallnow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("uninstallnow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property uninstallnow2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("uninstallnow2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property uninstallScannot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("uninstallScannot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property uninstallSM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("uninstallSM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property uninstallSW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("uninstallSW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property updateBS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("updateBS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property updateL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("updateL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property updateLM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("updateLM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property updatenow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("updatenow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property updateSM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("updateSM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property updateSW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("updateSW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property vision() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("vision", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property winBS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("winBS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property wincannot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wincannot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property winL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("winL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property winLM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("winLM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property winnow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("winnow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property winScannot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("winScannot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property winSM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("winSM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property winSW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("winSW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property アンインストール() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アンインストール", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property アンインストールアイコン２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アンインストールアイコン２", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property アンインストールマウスオーバー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アンインストールマウスオーバー", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property サポートを依頼() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("サポートを依頼", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property じゃんぱらアイコン() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("じゃんぱらアイコン", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property じゃんぱらスプラッシュパネル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("じゃんぱらスプラッシュパネル", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property じゃんぱらヘッダ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("じゃんぱらヘッダ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property タキザワクン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タキザワクン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property タキザワくん中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タキザワくん中", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property タキザワくん大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タキザワくん大", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property タキザワくん小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タキザワくん小", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property タチカゼ本体() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タチカゼ本体", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property バージョンアイコン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("バージョンアイコン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property バケツ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("バケツ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property プリンタマウス() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("プリンタマウス", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property プリンタリンク() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("プリンタリンク", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property プリンタ標準() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("プリンタ標準", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property プリンタ現在地() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("プリンタ現在地", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property プリンタ素材01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("プリンタ素材01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property プリンタ素材02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("プリンタ素材02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property ボタン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ボタン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property ボタンなし中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ボタンなし中", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property ボタンなし大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ボタンなし大", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property ボタンなし小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ボタンなし小", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property マツカゼアイコン16マルチ() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("マツカゼアイコン16マルチ", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 利用開始() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("利用開始", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 利用開始マウスオーバー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("利用開始マウスオーバー", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 小さいバツボタン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("小さいバツボタン", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 快速中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("快速中", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 快速大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("快速大", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 快速小2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("快速小2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 灰BAT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("灰BAT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 灰IME() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("灰IME", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 灰PRI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("灰PRI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 灰UAC() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("灰UAC", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 白バツ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("白バツ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 相談する() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("相談する", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 瞬速王中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("瞬速王中", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 瞬速王大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("瞬速王大", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 瞬速王小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("瞬速王小", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 緑BAT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("緑BAT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 緑IME() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("緑IME", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 緑PRI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("緑PRI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 緑UAC() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("緑UAC", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 自分で対応する() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("自分で対応する", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 購入() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("購入", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 購入マウスオーバー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("購入マウスオーバー", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 赤BAT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("赤BAT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 赤IME() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("赤IME", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 赤PRI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("赤PRI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 赤UAC() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("赤UAC", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 適用() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("適用", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 適用マウスオーバー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("適用マウスオーバー", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 電源マウス() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("電源マウス", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 電源リンク() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("電源リンク", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 電源標準() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("電源標準", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 電源現在地() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("電源現在地", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 電源素材01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("電源素材01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 電源素材02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("電源素材02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 電源素材03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("電源素材03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 青BAT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("青BAT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 青IME() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("青IME", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 青PRI() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("青PRI", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 青UAC() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("青UAC", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        '''</summary>
        Friend ReadOnly Property 黒バツ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("黒バツ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
