Namespace My.Resources
    
    '''<summary>
    '''  ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"),  _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("MidiPortToHID_KB.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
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
        
        Friend ReadOnly Property CC000() As String
            Get
                Return ResourceManager.GetString("CC000", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC001() As String
            Get
                Return ResourceManager.GetString("CC001", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC002() As String
            Get
                Return ResourceManager.GetString("CC002", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC003() As String
            Get
                Return ResourceManager.GetString("CC003", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC004() As String
            Get
                Return ResourceManager.GetString("CC004", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC005() As String
            Get
                Return ResourceManager.GetString("CC005", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC006() As String
            Get
                Return ResourceManager.GetString("CC006", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC007() As String
            Get
                Return ResourceManager.GetString("CC007", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC008() As String
            Get
                Return ResourceManager.GetString("CC008", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC009() As String
            Get
                Return ResourceManager.GetString("CC009", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC010() As String
            Get
                Return ResourceManager.GetString("CC010", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC011() As String
            Get
                Return ResourceManager.GetString("CC011", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC012() As String
            Get
                Return ResourceManager.GetString("CC012", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC013() As String
            Get
                Return ResourceManager.GetString("CC013", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC014() As String
            Get
                Return ResourceManager.GetString("CC014", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC015() As String
            Get
                Return ResourceManager.GetString("CC015", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC016() As String
            Get
                Return ResourceManager.GetString("CC016", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC017() As String
            Get
                Return ResourceManager.GetString("CC017", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC018() As String
            Get
                Return ResourceManager.GetString("CC018", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC019() As String
            Get
                Return ResourceManager.GetString("CC019", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC021() As String
            Get
                Return ResourceManager.GetString("CC021", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC022() As String
            Get
                Return ResourceManager.GetString("CC022", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC023() As String
            Get
                Return ResourceManager.GetString("CC023", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC024() As String
            Get
                Return ResourceManager.GetString("CC024", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC025() As String
            Get
                Return ResourceManager.GetString("CC025", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC026() As String
            Get
                Return ResourceManager.GetString("CC026", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC027() As String
            Get
                Return ResourceManager.GetString("CC027", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC028() As String
            Get
                Return ResourceManager.GetString("CC028", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC029() As String
            Get
                Return ResourceManager.GetString("CC029", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC030() As String
            Get
                Return ResourceManager.GetString("CC030", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC031() As String
            Get
                Return ResourceManager.GetString("CC031", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC032() As String
            Get
                Return ResourceManager.GetString("CC032", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC033() As String
            Get
                Return ResourceManager.GetString("CC033", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC034() As String
            Get
                Return ResourceManager.GetString("CC034", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC035() As String
            Get
                Return ResourceManager.GetString("CC035", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC036() As String
            Get
                Return ResourceManager.GetString("CC036", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC037() As String
            Get
                Return ResourceManager.GetString("CC037", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC038() As String
            Get
                Return ResourceManager.GetString("CC038", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC039() As String
            Get
                Return ResourceManager.GetString("CC039", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC040() As String
            Get
                Return ResourceManager.GetString("CC040", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC041() As String
            Get
                Return ResourceManager.GetString("CC041", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC042() As String
            Get
                Return ResourceManager.GetString("CC042", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC043() As String
            Get
                Return ResourceManager.GetString("CC043", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC044() As String
            Get
                Return ResourceManager.GetString("CC044", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC045() As String
            Get
                Return ResourceManager.GetString("CC045", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC046() As String
            Get
                Return ResourceManager.GetString("CC046", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC047() As String
            Get
                Return ResourceManager.GetString("CC047", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC048() As String
            Get
                Return ResourceManager.GetString("CC048", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC049() As String
            Get
                Return ResourceManager.GetString("CC049", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC050() As String
            Get
                Return ResourceManager.GetString("CC050", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC051() As String
            Get
                Return ResourceManager.GetString("CC051", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC052() As String
            Get
                Return ResourceManager.GetString("CC052", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC053() As String
            Get
                Return ResourceManager.GetString("CC053", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC054() As String
            Get
                Return ResourceManager.GetString("CC054", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC055() As String
            Get
                Return ResourceManager.GetString("CC055", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC056() As String
            Get
                Return ResourceManager.GetString("CC056", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC057() As String
            Get
                Return ResourceManager.GetString("CC057", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC058() As String
            Get
                Return ResourceManager.GetString("CC058", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC059() As String
            Get
                Return ResourceManager.GetString("CC059", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC060() As String
            Get
                Return ResourceManager.GetString("CC060", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC061() As String
            Get
                Return ResourceManager.GetString("CC061", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC062() As String
            Get
                Return ResourceManager.GetString("CC062", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC063() As String
            Get
                Return ResourceManager.GetString("CC063", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC064() As String
            Get
                Return ResourceManager.GetString("CC064", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC065() As String
            Get
                Return ResourceManager.GetString("CC065", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC066() As String
            Get
                Return ResourceManager.GetString("CC066", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC067() As String
            Get
                Return ResourceManager.GetString("CC067", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC068() As String
            Get
                Return ResourceManager.GetString("CC068", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC069() As String
            Get
                Return ResourceManager.GetString("CC069", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC070() As String
            Get
                Return ResourceManager.GetString("CC070", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC071() As String
            Get
                Return ResourceManager.GetString("CC071", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC072() As String
            Get
                Return ResourceManager.GetString("CC072", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC073() As String
            Get
                Return ResourceManager.GetString("CC073", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC074() As String
            Get
                Return ResourceManager.GetString("CC074", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC075() As String
            Get
                Return ResourceManager.GetString("CC075", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC076() As String
            Get
                Return ResourceManager.GetString("CC076", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC077() As String
            Get
                Return ResourceManager.GetString("CC077", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC078() As String
            Get
                Return ResourceManager.GetString("CC078", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC079() As String
            Get
                Return ResourceManager.GetString("CC079", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC080() As String
            Get
                Return ResourceManager.GetString("CC080", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC081() As String
            Get
                Return ResourceManager.GetString("CC081", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC082() As String
            Get
                Return ResourceManager.GetString("CC082", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC083() As String
            Get
                Return ResourceManager.GetString("CC083", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC084() As String
            Get
                Return ResourceManager.GetString("CC084", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC085() As String
            Get
                Return ResourceManager.GetString("CC085", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC086() As String
            Get
                Return ResourceManager.GetString("CC086", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC087() As String
            Get
                Return ResourceManager.GetString("CC087", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC088() As String
            Get
                Return ResourceManager.GetString("CC088", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC089() As String
            Get
                Return ResourceManager.GetString("CC089", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC090() As String
            Get
                Return ResourceManager.GetString("CC090", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC091() As String
            Get
                Return ResourceManager.GetString("CC091", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC092() As String
            Get
                Return ResourceManager.GetString("CC092", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC093() As String
            Get
                Return ResourceManager.GetString("CC093", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC094() As String
            Get
                Return ResourceManager.GetString("CC094", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC095() As String
            Get
                Return ResourceManager.GetString("CC095", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC096() As String
            Get
                Return ResourceManager.GetString("CC096", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC097() As String
            Get
                Return ResourceManager.GetString("CC097", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC098() As String
            Get
                Return ResourceManager.GetString("CC098", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC099() As String
            Get
                Return ResourceManager.GetString("CC099", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC100() As String
            Get
                Return ResourceManager.GetString("CC100", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC101() As String
            Get
                Return ResourceManager.GetString("CC101", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC102() As String
            Get
                Return ResourceManager.GetString("CC102", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC103() As String
            Get
                Return ResourceManager.GetString("CC103", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC104() As String
            Get
                Return ResourceManager.GetString("CC104", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC105() As String
            Get
                Return ResourceManager.GetString("CC105", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC106() As String
            Get
                Return ResourceManager.GetString("CC106", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC107() As String
            Get
                Return ResourceManager.GetString("CC107", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC108() As String
            Get
                Return ResourceManager.GetString("CC108", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC109() As String
            Get
                Return ResourceManager.GetString("CC109", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC110() As String
            Get
                Return ResourceManager.GetString("CC110", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC111() As String
            Get
                Return ResourceManager.GetString("CC111", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC112() As String
            Get
                Return ResourceManager.GetString("CC112", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC113() As String
            Get
                Return ResourceManager.GetString("CC113", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC114() As String
            Get
                Return ResourceManager.GetString("CC114", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC115() As String
            Get
                Return ResourceManager.GetString("CC115", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC116() As String
            Get
                Return ResourceManager.GetString("CC116", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC117() As String
            Get
                Return ResourceManager.GetString("CC117", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC118() As String
            Get
                Return ResourceManager.GetString("CC118", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC119() As String
            Get
                Return ResourceManager.GetString("CC119", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC120() As String
            Get
                Return ResourceManager.GetString("CC120", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC121() As String
            Get
                Return ResourceManager.GetString("CC121", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC122() As String
            Get
                Return ResourceManager.GetString("CC122", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC123() As String
            Get
                Return ResourceManager.GetString("CC123", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC124() As String
            Get
                Return ResourceManager.GetString("CC124", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC125() As String
            Get
                Return ResourceManager.GetString("CC125", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC126() As String
            Get
                Return ResourceManager.GetString("CC126", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CC127() As String
            Get
                Return ResourceManager.GetString("CC127", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ConfirmChangeValueMessage() As String
            Get
                Return ResourceManager.GetString("ConfirmChangeValueMessage", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ConfirmRemoveTabMessage() As String
            Get
                Return ResourceManager.GetString("ConfirmRemoveTabMessage", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ConfirmTitle() As String
            Get
                Return ResourceManager.GetString("ConfirmTitle", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DuplicateErrorMessage() As String
            Get
                Return ResourceManager.GetString("DuplicateErrorMessage", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property FatalErrorMessage() As String
            Get
                Return ResourceManager.GetString("FatalErrorMessage", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property FatalErrorTitle() As String
            Get
                Return ResourceManager.GetString("FatalErrorTitle", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SettingErrorTitle() As String
            Get
                Return ResourceManager.GetString("SettingErrorTitle", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
