Option Strict On
Option Explicit On

Imports System

Namespace My.Resources

    Partial Friend Module Resources

        '''<summary>
        '''  <mm/> などのようなローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lblTimeUnitMinites() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lblTimeUnitMinites", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  ヘルプ のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lnkHelp", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  MFP の日時をショップ管理PCの現在の日時に設定する
        '''  (L) のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_rdoSetToLocalPC_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_rdoSetToLocalPC_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  現在のショップ管理PCの日時をMFPに設定します。
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_rdoSetToLocalPC_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_rdoSetToLocalPC_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  指定した日時をMFPに設定する
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_rdoSetToSetting_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_rdoSetToSetting_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  MFPの日時を任意の日時に設定します。
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_rdoSetToSetting_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_rdoSetToSetting_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  管理者パスワードを入力してください。
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_txtAdminPassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_txtAdminPassword_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  グループ名:○○○○○○○○○○○○○○○○○○○○
        '''  [○:1リソースあたりの最大文字数( 16 )]
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_txtGroupName_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_txtGroupName_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  ホスト：000.000.000.000
        '''  [0:数字]
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_txtIP_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_txtIP_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  日時設定:○○○○年○月○日_○時○分
        '''   [○:年/月/日/時/分]
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_txtMfpDateTime_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_txtMfpDateTime_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  型番:○○○○○○○○○○○○○○○○○○○○
        '''  [○:1リソースあたりの最大文字数( 20 )]
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_txtModelName_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_txtModelName_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  連番:○○○
        '''  [○:数字]
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_txtRegistName_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_txtRegistName_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  MFP名:○○○○○○○○○○○○○○○○○○○○
        '''  [○:1リソースあたりの最大文字数( 20 )]
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_txtSysName_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_txtSysName_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  パスワード変更 のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  キャンセル のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_btnCancel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  キャンセル
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  OK のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_btnOK", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  OK
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  パスワード設定 のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_grpPasswordSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_grpPasswordSetting", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  管理者パスワード (L) のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_lblAdminPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_lblAdminPassword_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  パスワード(確認入力) (Q) のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_lblAdminPasswordConfirm_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_lblAdminPasswordConfirm_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  現在のパスワード (M) のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_lblCurrentPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_lblCurrentPassword_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  グループ名 (G) のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_lblGroupName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_lblGroupName_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  ホスト のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_lblHostAddress() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_lblHostAddress", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  MFP名 のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_lbllblSysName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_lbllblSysName", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  型番 のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_lblModelName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_lblModelName", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  連番 (R) のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_lblRegistName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_lblRegistName_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  ヘルプ のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_lnkHelp", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  新しいパスワードを再度入力してください
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_txtAdminPassword_Confirm_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_txtAdminPassword_Confirm_ToolT"& _ 
                        "ip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  新しいパスワードを入力してください
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_txtAdminPassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_txtAdminPassword_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  現在のパスワードを入力してください。
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_txtCurrentPassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_txtCurrentPassword_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  地区：○○○  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_txtGroupName_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_txtGroupName_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  IP：000  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_txtIP_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_txtIP_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  型番：○○○株式会社 ○○○ ○○○  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_txtModelName_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_txtModelName_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  連番：00  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_txtRegistName_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_txtRegistName_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  MFP名：  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_txtSysName_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangePassword_txtSysName_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  MFP設定をクリア のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  キャンセル のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_btnCancel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  キャンセル
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  OK のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_btnOK", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  OK
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  ホスト：  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_lblAddress() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_lblAddress", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  管理者パスワード (P) のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_lblAdminPassword() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_lblAdminPassword", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  型番：  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_lblModelName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_lblModelName", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  地区：  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_lblRegisterGroupName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_lblRegisterGroupName"& _ 
                        "", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  連番：  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_lblRegisterName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_lblRegisterName", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  MFP名：  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_lblSysName1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_lblSysName1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_lblSysNameValue_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_lblSysNameValue_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  選択した機器に IP アドレス、管理者パスワード、契約コードやドメイン管理者パスワードの設定などが保存されていたら、導入している機器である可能性があります。
        '''  そのため、これらの設定を工場出荷状態に戻します。
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_lblTopDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_lblTopDescription", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  設定クリアを行うと以下の設定が消えます。
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_lblWarning() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_lblWarning", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  ヘルプ のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_lnkHelp", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  管理者パスワードを入力してください
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_txtDevicePassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_txtDevicePassword_To"& _ 
                        "olTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  地区：○○○  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_txtGroupName_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_txtGroupName_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  IP：000  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_txtIP_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_txtIP_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  型番：○○○株式会社 ○○○ ○○○  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_txtModelName_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_txtModelName_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  連番：00  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_txtRegisterName_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FDeviceNetworkSettingClear_txtRegisterName_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  ネット ワーク設定 のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  設定を適用してMFPを再起動 のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_btnApplySetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_btnApplySetting", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  設定を適用してMFPを再起動
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_btnApplySetting_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSe"& _ 
                        "tup_FNetworkSetting_btnApplySetting_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  閉じる のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_btnClose() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_btnClose", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  閉じる
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_btnClose_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_btnClose_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  機器情報 のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_grpDeviceInfo() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_grpDeviceInfo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  設定 のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_grpSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_grpSetting", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  ゲートウェイ (S) のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_lblDefaultGateway_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_lblDefaultGateway_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  ＩＰアドレス のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_lblIpAddress() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_lblIpAddress", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  ＩＰアドレス (H) のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_lblIpAddress_Setting_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_lblIpAddress_Setting_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  ＩＰ設定方法 のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_lblIpAddressSettingMethod() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_lblIpAddressSettingMethod", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  ＭＡＣアドレス のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_lblMacAddress() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_lblMacAddress", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  型番 のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_lblModelName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_lblModelName", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  サブネットマスク (J) のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_lblSubnectMask_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_lblSubnectMask_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  設置場所 (D) のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_lblsysLocation_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_lblsysLocation_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  ＭＦＰ名 (N) のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_lblsysName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_lblsysName_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  ヘルプ のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_lnkHelp", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  機器から取得 のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_rdoIpAddress_Auto() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_rdoIpAddress_Auto", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  使用中のネットワーク環境のDHCPサーバから動的に取得します。通常はこの設定を推奨します。
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_rdoIpAddress_Auto_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSe"& _ 
                        "tup_FNetworkSetting_rdoIpAddress_Auto_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  手動で設定 のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_rdoIpAddress_Manual() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_rdoIpAddress_Manual", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  任意のＩＰアドレスを設定します。本システムは手動設定のIPアドレスを固定仮定するため手動設定を推奨します。
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_rdoIpAddress_Manual_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSe"& _ 
                        "tup_FNetworkSetting_rdoIpAddress_Manual_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  ゲートウェイ設定を入力してください
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_txtDefaultGateway_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSe"& _ 
                        "tup_FNetworkSetting_txtDefaultGateway_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  ＩＰアドレス設定を入力してください
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_txtIpAddress_Setting_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSe"& _ 
                        "tup_FNetworkSetting_txtIpAddress_Setting_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  ＩＰアドレスを入力してください
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_txtIpAddress_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSe"& _ 
                        "tup_FNetworkSetting_txtIpAddress_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  ＭＡＣアドレスを入力してください
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_txtMacAddress_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSe"& _ 
                        "tup_FNetworkSetting_txtMacAddress_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  型番を入力してください
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_txtModelName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSe"& _ 
                        "tup_FNetworkSetting_txtModelName_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  サブネットマスクを入力してください
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_txtSubnetMask_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSe"& _ 
                        "tup_FNetworkSetting_txtSubnetMask_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  設置場所を入力してください
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_txtsysLocation_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSe"& _ 
                        "tup_FNetworkSetting_txtsysLocation_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  MFP名を入力してください
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetting_txtsysName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSe"& _ 
                        "tup_FNetworkSetting_txtsysName_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  ネットワーク環境設定 のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  詳細設定(D) のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_btnNetworkSetting_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSe"& _ 
                        "tup_FNetworkSetupDeviceList_btnNetworkSetting_AcsD", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  詳細設定
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_btnNetworkSetting_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSe"& _ 
                        "tup_FNetworkSetupDeviceList_btnNetworkSetting_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  OK のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_btnOK", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  OK
        '''  のローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSe"& _ 
                        "tup_FNetworkSetupDeviceList_btnOK_ToolTip", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
