' A settings panel for automatic box creation that loads an options object from the application
' option file and shows it in one checkbox and two radio buttons (box number or user name). The
' host must call SetData first. SetData fills m_AppOption, copies its values into the controls and
' sets whether the radios are enabled. GetData then copies the control state back and saves it.
' Until SetData runs, m_AppOption is Nothing.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine

Namespace Core.Option.BoxOption
Public Class FBoxOptionSettingPanel
#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' Set only in loadData, so updateDisplay, updateData, GetData and GetAppOption all rely on
    ''' SetData having run.
    ''' </summary>
    Private m_AppOption As AppOption.CAppOption

    Private Sub loadData()
        m_AppOption = AppOption.CAppOption.CreateInstance(CConst.APPOPTION_FILE_NAME)
    End Sub

    Private Sub updateDisplay()
        ' When creation is disabled, only the checkbox is cleared and the radios keep their
        ' current state. A BoxName matching neither value changes no radio.
        If (m_AppOption.BoxCreateOption = AppOption.CAppOption.EBoxCreateOption.enable) Then

            Me.chkAutoBoxCreateOn_Acs.Checked = True

            If (m_AppOption.BoxName = AppOption.CAppOption.EBoxName.USE_BOXNO) Then
                Me.rdoBoxName.Checked = True
            ElseIf (m_AppOption.BoxName = AppOption.CAppOption.EBoxName.USE_USERNAME) Then
                Me.rdoUserName.Checked = True
            End If
        Else
            Me.chkAutoBoxCreateOn_Acs.Checked = False
        End If

    End Sub

    Private Sub updateData()
        ' Unchecked writes only disable, so the stored BoxName survives for a later re-enable.
        ' Likewise, if no radio is checked, BoxName is left unchanged.
        If (Me.chkAutoBoxCreateOn_Acs.Checked) Then

            m_AppOption.BoxCreateOption = AppOption.CAppOption.EBoxCreateOption.enable

            If (Me.rdoBoxName.Checked) Then
                m_AppOption.BoxName = AppOption.CAppOption.EBoxName.USE_BOXNO
            ElseIf (Me.rdoUserName.Checked) Then
                m_AppOption.BoxName = AppOption.CAppOption.EBoxName.USE_USERNAME
            End If
        Else
            m_AppOption.BoxCreateOption = AppOption.CAppOption.EBoxCreateOption.disable
        End If
    End Sub

    ''' <summary>
    ''' Writes the control state into the same object that SetData loaded, then persists it.
    ''' </summary>
    Public Sub GetData()
        updateData()
        m_AppOption.Save()
    End Sub

    Private Sub FBoxOptionSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'nop
    End Sub

    '********************************************************
    ' Id:SetData
    ' Class:FBoxOptionSettingPanel
    ' Namespace:DRADEVIO.bt.psa.v4.Core.Option.BoxOption
    ' 機能：画面初期化
    ' 備考：
    ' 引数: なし
    ' 戻り値: なし
    ' 機能説明：
    ' 備考:
    '********************************************************
    Public Sub SetData()
        ' SetEnabled is called explicitly because assigning Checked its current value raises no
        ' CheckedChanged, so the radios might otherwise not match the loaded state.
        loadData()
        updateDisplay()
        SetEnabled()
    End Sub

    Public Property TitleDescription As String
        Get
            Return Me.lblDescription.Text
        End Get
        Set(value As String)
            ' Nothing is ignored and the current text kept, while an empty string is applied. The
            ' two title properties below follow the same rule.
            If Not value Is Nothing Then
                Me.lblDescription.Text = value
            End If
        End Set
    End Property

    Public Property TitleAutoMakeBox As String
        Get
            Return Me.grpAutoMakeBox.Text
        End Get
        Set(value As String)
            If Not value Is Nothing Then
                Me.grpAutoMakeBox.Text = value
            End If
        End Set
    End Property

    Public Property TitleAutoBoxCreateOn As String
        Get
            Return Me.chkAutoBoxCreateOn_Acs.Text
        End Get
        Set(value As String)
            If Not value Is Nothing Then
                Me.chkAutoBoxCreateOn_Acs.Text = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the checkbox. Changing it fires CheckedChanged, which re-runs SetEnabled.
    ''' </summary>
    Public Property rdoAutoBoxCreateOn As Boolean
        Get
            Return Me.chkAutoBoxCreateOn_Acs.Checked
        End Get
        Set(value As Boolean)
            Me.chkAutoBoxCreateOn_Acs.Checked = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the instance the panel edits, or Nothing before SetData.
    ''' </summary>
    Public Function GetAppOption() As AppOption.CAppOption
        Return m_AppOption
    End Function

    '********************************************************
    ' Id:SetEnabled
    ' Class:FBoxOptionSettingPanel
    ' Namespace:DRADEVIO.bt.psa.v4.Core.Option.BoxOption
    ' 機能：画面の有効状態を設定する。
    ' 備考：
    ' 引数: なし
    ' 戻り値: なし
    ' 機能説明：
    ' 備考:
    '********************************************************
    Private Sub SetEnabled()
        If chkAutoBoxCreateOn_Acs.Checked Then
            rdoBoxName.Enabled = True
            rdoUserName.Enabled = True
        Else
            rdoBoxName.Enabled = False
            rdoUserName.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps the radios' enabled state in step with every checkbox change, whether made by the user
    ''' or by code.
    ''' </summary>
    Private Sub chkAutoBoxCreateOn_Acs_CheckedChanged(sender As Object, e As EventArgs) Handles chkAutoBoxCreateOn_Acs.CheckedChanged
        SetEnabled()
    End Sub

#End Region

End Class
End Namespace
