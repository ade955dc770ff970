Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("DRADEVIO.bt.psa.v4.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_02756() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_02756", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20257() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20257", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20258() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20258", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20259() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20259", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20308() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20308", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20309() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20309", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20310() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20310", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20311() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20311", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20312() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20312", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20313() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20313", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20314() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20314", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20315() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20315", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20316() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20316", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20317() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20317", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20318() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20318", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20319() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20319", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20320() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20320", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20321() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20321", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20322() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20322", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20325() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20325", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20327() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20327", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20328() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20328", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20329() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20329", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20330() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20330", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20385() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20385", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20392() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20392", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20397() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20397", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20400() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20400", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20401() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20401", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20402() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20402", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20403() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20403", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20404() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20404", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20405() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20405", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20406() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20406", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20407() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20407", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20444() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20444", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20445() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20445", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20446() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20446", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20447() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20447", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20497() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20497", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20736() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20736", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_20737() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_20737", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_40103() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_40103", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_40104() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_40104", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_40593() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_40593", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_40594() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_40594", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_40595() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_40595", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_40596() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_40596", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_40597() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_40597", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_40598() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_40598", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_40599() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_40599", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_40642() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_40642", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_40643() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_40643", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_40644() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_40644", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_40670() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_40670", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_40740() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_40740", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_40741() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_40741", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85001() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85001", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85002() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85002", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85003() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85003", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85004() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85004", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85005() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85005", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85006() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85006", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85007() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85007", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85008() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85008", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85009() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85009", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85018() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85018", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85020() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85020", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85021() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85021", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85022() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85022", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85024() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85024", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85025() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85025", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85026() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85026", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85027() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85027", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85028() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85028", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85029() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85029", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85030() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85030", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85031() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85031", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85032() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85032", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85033() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85033", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85034() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85034", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85035() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85035", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85036() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85036", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85037() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85037", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85038() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85038", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85039() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85039", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85040() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85040", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85041() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85041", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85042() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85042", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85043() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85043", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85063() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85063", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85064() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85064", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85067() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85067", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85069() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85069", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85070() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85070", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85071() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85071", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85072() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85072", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85073() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85073", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85076() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85076", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85077() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85077", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85090() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85090", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85091() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85091", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85109() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85109", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85110() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85110", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85111() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85111", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85112() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85112", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85113() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85113", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85114() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85114", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85115() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85115", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85116() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85116", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85117() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85117", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85118() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85118", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85119() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85119", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85120() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85120", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85121() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85121", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85122() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85122", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85123() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85123", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85124() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85124", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85125() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85125", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85126() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85126", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85127() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85127", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85128() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85128", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85130() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85130", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85131() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85131", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85132() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85132", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85133() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85133", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85134() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85134", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85135() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85135", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85136() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85136", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85137() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85137", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85138() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85138", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85139() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85139", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85140() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85140", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85141() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85141", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85142() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85142", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85143() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85143", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85144() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85144", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85145() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85145", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85146() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85146", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85147() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85147", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85148() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85148", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85149() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85149", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85150() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85150", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85151() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85151", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85152() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85152", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85153() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85153", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85154() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85154", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85155() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85155", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85156() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85156", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85157() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85157", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85158() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85158", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
