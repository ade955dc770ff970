' A dialog for registering a device whose data is kept in a local file, or for editing one that is
' already registered. The caller must set DeviceManagementInfo, and may set RegistGroupListPath
' and NewRegist, before the form is shown, because Load reads them once. On Load, myInit styles
' the form, loads the registration group list and fills the group, model and market-area combos;
' updateDisplay(True) then copies the stored names into the controls. OK checks the register name,
' writes the control values back with updateDisplay(False) and asks the device plugin for its
' default initial-load settings.
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Plugin
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports DRADEVIO.bt.psa.v4.Core.DeviceManagement.Detail
Imports DRADEVIO.bt.psa.v4.Core.DeviceManagement.RegistGroup
Imports DRADEVIO.bt.psa.v4.Core.Common
Namespace Core.DeviceManagement
Public Class FAppendLocalFileDeviceRegist
    Inherits System.Windows.Forms.Form

#Region "メンバー変数"
    '******************************************************************************
    '   メンバー変数
    '******************************************************************************

    Private m_DeviceManagementInfo As InterfaceDefine.DeviceManagement.CDeviceManagementInfo

    ''' <summary>
    ''' Created in myInit and read only by iniGroupCombobox, for group names and the default flag.
    ''' </summary>
    Private m_RegistGroupList As CRegistGroupList

    ' 新規登録かを表すフラグ。True：新規登録を行う、False：ローカルファイルに自動追加処理を行っているので、編集のみ
    Private m_NewRegist As Boolean = False

    ''' <summary>
    ''' A path that is Nothing or empty makes myInit use the list from CreateInstance with no
    ''' argument.
    ''' </summary>
    Private m_RegistGroupListPath As String
#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Property RegistGroupListPath As String
        Get
            Return m_RegistGroupListPath
        End Get
        Set(ByVal value As String)
            m_RegistGroupListPath = value
        End Set
    End Property

    ''' <summary>
    ''' The setter switches control visibility at once. initModelCombobox, initMarketAreaCombobox
    ''' and updateDisplay pick their path from that visibility rather than from this flag, so set it
    ''' before the form loads.
    ''' </summary>
    Public Property NewRegist As Boolean
        Get
            Return m_NewRegist
        End Get
        Set(ByVal value As Boolean)
            m_NewRegist = value
            If m_NewRegist Then
                ' 新規登録
                txtModelName_No.Visible = False

                cmbModelName.Visible = True
                lblMarketArea_Acs.Visible = True
                cmbMarketArea.Visible = True
            Else
                ' 設定値変更
                txtModelName_No.Visible = True
                ' The text box takes the slot of the hidden model combo, so the layout has no gap
                ' in edit mode.
                txtModelName_No.Location = cmbModelName.Location

                cmbModelName.Visible = False
                lblMarketArea_Acs.Visible = False
                cmbMarketArea.Visible = False
            End If
        End Set
    End Property

    '******************************************************************************
    ' Summary      :初期処理メソッド
    '
    ' Argument     :
    '
    ' Returns      :
    ' Description  :フォームの初期処理を定義する
    '               コントロールの表示等をセットする
    '******************************************************************************
    Private Sub myInit()

        Call CFormUtility.SetCommonFormStyle(Me, ToolTip1)

        ' Marks the register name as required, which matches the empty-name check in btnOK_Click.
        Call CFormUtility.AddNECESSARY_MARK(lblRegisterName_Acs)

        ' Adds colon marks to the labels of Me.Controls, excluding lblTopDescription.
        Call CFormUtility.AddColonMark(Me.Controls, New Control() {lblTopDescription})

        ' For example, Nothing or "" gives the default list, and any other string is passed to
        ' CreateInstance as the list path.
        If m_RegistGroupListPath Is Nothing OrElse m_RegistGroupListPath.Length = 0 Then
            m_RegistGroupList = CRegistGroupList.CreateInstance()
        Else
            m_RegistGroupList = CRegistGroupList.CreateInstance(m_RegistGroupListPath)
        End If

        ' 登録グループ名リストの初期処理
        iniGroupCombobox()

        ' モデル名リストの初期処理
        initModelCombobox()

        ' 対象仕向け・機種名リストの初期処理
        initMarketAreaCombobox(Convert.ToString(cmbModelName.SelectedValue))
        ' The handler is attached only after the combos are filled, so filling the model combo
        ' does not reload market areas a second time. The first market load is the explicit call
        ' just above.
        AddHandler cmbModelName.SelectedValueChanged, AddressOf cmbModelName_Changed
    End Sub

    '******************************************************************************
    ' Summary      :登録グループ名リストの初期処理
    '
    ' Argument     :
    '
    ' Returns      :
    ' Description  :登録グループ名コンボボックスの設定を行う
    '******************************************************************************
    Private Sub iniGroupCombobox()

        Dim cnt As Integer
        Dim i As Integer
        ' selectedIndex starts at 0, so if no group is marked default the first is selected, and
        ' if several are marked the last one wins.
        Dim selectedIndex As Integer

        ' DropDown lets the user type a group name that is not in the list. updateDisplay stores
        ' cmbGroupName.Text, not the selected item.
        cmbGroupName.DropDownStyle = ComboBoxStyle.DropDown

        cmbGroupName.Items.Clear()

        ' cnt is the last index, so an empty list gives -1 and the loop body never runs.
        cnt = m_RegistGroupList.Count - 1

        For i = 0 To cnt
            cmbGroupName.Items.Add(m_RegistGroupList(i).GroupName)

            If m_RegistGroupList(i).IsDefault Then
                selectedIndex = i
            End If
        Next

        cmbGroupName.SelectedIndex = selectedIndex

    End Sub

    '******************************************************************************
    ' Summary      :モデル名リストの初期処理
    '
    ' Argument     :
    '
    ' Returns      :
    ' Description  :モデル名コンボボックスの設定を行う
    '******************************************************************************
    Private Sub initModelCombobox()
        'ローカルファイル自動検出以外の場合
        If cmbModelName.Visible = False Then
            ' In edit mode the model combo stays unfilled, and the model is shown in
            ' txtModelName_No instead.
            Return
        End If
        Dim objAdminTool As Plugin.AbstractPluginControl = Plugin.AbstractPluginControl.CreateInstance()
        ' The plugin control fills the combo so that SelectedValue is a sysOID, which later
        ' becomes SysObjectId.
        Call objAdminTool.SetSysOidDataSourceForLocalFileManagement(cmbModelName)
    End Sub

    '******************************************************************************
    ' Summary      :対象仕向け・機種名リストの初期処理
    '
    ' Argument     :
    '
    ' Returns      :
    ' Description  :機種名コンボボックスの設定を行う
    '******************************************************************************
    Private Sub initMarketAreaCombobox(ByVal sysOID As String)

        'ローカルファイル自動検出以外の場合
        If cmbMarketArea.Visible = False Then
            Return
        End If

        ' The plugin control is created for the selected sysOID, so the plugin returned below
        ' belongs to that model.
        Dim objAdminTool As Plugin.AbstractPluginControl = Plugin.AbstractPluginControl.CreateInstance(sysOID)

        ' In new-registration mode the selected sysOID is written into the info before GetPlugin,
        ' so the lookup reflects the current combo choice.
        If cmbModelName.Visible Then
            m_DeviceManagementInfo.SysObjectId = sysOID
        Else
            m_DeviceManagementInfo.SysObjectId = m_DeviceManagementInfo.SysObjectId
        End If

        Dim devicePlugin As InterfaceDefine.AbstractDevicePlugin = objAdminTool.GetPlugin(m_DeviceManagementInfo, m_DeviceManagementInfo.iOption)
        ' If no plugin is found, the market combo keeps whatever data source it already had.
        If devicePlugin IsNot Nothing Then devicePlugin.SetMarketAreaDataSource(cmbMarketArea)
    End Sub

    '******************************************************************************
    ' Summary      :DeviceManagementInfo属性のアクセサメソッド
    '
    ' Argument     :
    '
    ' Returns      :CDeviceManagementInfo型
    ' Description  :デバイス管理用データクラス参照アクセス権を提供する
    '******************************************************************************
    Public Property DeviceManagementInfo() As InterfaceDefine.DeviceManagement.CDeviceManagementInfo
        Get
            Return m_DeviceManagementInfo
        End Get
        Set(ByVal Value As InterfaceDefine.DeviceManagement.CDeviceManagementInfo)
            m_DeviceManagementInfo = Value
        End Set
    End Property

    '******************************************************************************
    ' Summary      :画面表示の更新を行うメソッド
    '
    ' Argument     :toGUI - True 画面表示用データ作成/False 画面表示用データ回収
    '
    ' Returns      :
    ' Description  :DeviceManagementInfoプロパティに保持する値と現在の操作パネル
    '               上の状態を一致させる
    '******************************************************************************
    Private Sub updateDisplay(ByVal [toGUI] As Boolean)

        ' True copies from the info to the controls on Load, and False copies back on OK. Only the
        ' register name and, in edit mode, the model name flow in.
        If toGUI = True Then
            With m_DeviceManagementInfo
                txtRegisterName.Text = .RegisterName

                If txtModelName_No.Visible Then
                    txtModelName_No.Text = .ModelName
                End If
            End With
        Else
            With m_DeviceManagementInfo
                ' These flags are forced every time OK is pressed, whatever the info held before.
                .AccessLimitOn = False    ' 一応明示的に登録しておく
                .IsLocalFileManagement = True
                .ShowOnList = True

                ' In edit mode SysObjectId and ModelName keep their existing values, because only
                ' the combo supplies new ones.
                If cmbModelName.Visible Then
                    .SysObjectId = Convert.ToString(cmbModelName.SelectedValue)
                    .ModelName = cmbModelName.Text
                End If

                If cmbMarketArea.Visible Then
                    .MarketArea = Convert.ToString(cmbMarketArea.SelectedValue)
                End If
                .RegisterName = txtRegisterName.Text
                .GroupName = cmbGroupName.Text
            End With
        End If

    End Sub

    '******************************************************************************
    ' Summary      :AppendDeviceBySearchRegistロード時処理
    '
    ' Argument     :
    '
    ' Returns      :
    ' Description  :
    '******************************************************************************
    Private Sub AppendDeviceBySearchRegist_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' myInit must run first. In new mode it writes SysObjectId into the info, and both calls
        ' dereference m_DeviceManagementInfo.
        Call myInit()
        Call updateDisplay(True)

    End Sub


    '******************************************************************************
    ' Summary      :OKボタン押下時処理
    '
    ' Argument     :
    '
    ' Returns      :
    ' Description  :
    '******************************************************************************
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click


        ' Only exactly empty text is rejected. A name of " " passes. Setting DialogResult to None
        ' keeps the dialog open.
        If txtRegisterName.Text.Equals("") Then
            CMessageBox.ShowError("Common.ErrorRequired")
            Call txtRegisterName.Focus()
            Me.DialogResult = DialogResult.None
            Exit Sub
        End If

        ' Writing back first ensures that SysObjectId reflects the chosen model before the plugin
        ' lookup below uses it.
        Call updateDisplay(False)

        ' 初期取得情報のデフォルト設定を取得します
        Dim pluginCtrl As Plugin.AbstractPluginControl = Plugin.AbstractPluginControl.CreateInstance(m_DeviceManagementInfo.SysObjectId)
        Dim devicePlugin As InterfaceDefine.AbstractDevicePlugin = pluginCtrl.GetPlugin(m_DeviceManagementInfo, m_DeviceManagementInfo.iOption)
        If (devicePlugin IsNot Nothing) Then
            ' Default load settings are applied only when a plugin exists for the sysOID.
            ' Otherwise the info is returned without them.
            m_DeviceManagementInfo.InitLoadConfig(devicePlugin, m_DeviceManagementInfo.SysObjectId)
        End If

        Me.DialogResult = DialogResult.OK
        Exit Sub

    End Sub

    ''' <summary>
    ''' Shows the communication settings dialog modally over this form. On Cancel the current info
    ''' is kept; otherwise the field is replaced with the object the dialog hands back.
    ''' </summary>
    Private Sub btnDetailSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Using objCommunicationSetting As FCommunicationSetting = New FCommunicationSetting()

            objCommunicationSetting.DeviceManagementInfoData = m_DeviceManagementInfo
            objCommunicationSetting.StartPosition = FormStartPosition.CenterParent
            If (objCommunicationSetting.ShowDialog(Me) = DialogResult.Cancel) Then
                Return
            End If
            m_DeviceManagementInfo = objCommunicationSetting.DeviceManagementInfoData
        End Using


    End Sub

    ''' <summary>
    ''' Each model change reloads the market areas, and in new mode it also overwrites SysObjectId
    ''' in the info.
    ''' </summary>
    Private Sub cmbModelName_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        Call initMarketAreaCombobox(Convert.ToString(cmbModelName.SelectedValue))
    End Sub


End Class
End Namespace
