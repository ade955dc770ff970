' A settings sub-panel that reads an option object from the application option file, shows three
' yes/no bulk-function choices as pairs of radio buttons, and writes the user's choices back to
' that object and saves it. SetData loads the object and fills the buttons, and GetData copies the
' buttons into the object and saves it, so SetData must run before GetData or GetAppOption for the
' shared m_AppOption field to be set. The remaining public properties only get or replace caption
' text on group boxes and labels, and every setter ignores Nothing.
Namespace Core.Option.BulkFunction
''' <summary>
''' 説明 : 機能一括設定の変換に関する設定を行う
''' </summary>
''' <history><br/>
'''    v2.0  2019.04.XX 新規作成<br/>
''' </history><br/>
Public Class FBulkFunctionSettingSubPanel

    '旧AppOption(一括変更関係のみ)
    Private m_AppOption As v2.Plugin.InterfaceDefine.AppOption.CAppOption

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' AppOptionからデータを読み込む
    ''' </summary>
    ''' <history><br/>
    '''    v2.0  2019.04.XX 新規作成<br/>
    ''' </history><br/>
    Private Sub loadData()
        ' Each call replaces the held object with a fresh one built from the file name, so a
        ' reference obtained earlier through GetAppOption is no longer the one this panel edits or
        ' saves.
        m_AppOption = v2.Plugin.InterfaceDefine.AppOption.CAppOption.CreateInstance(CConst.APPOPTION_FILE_NAME)
    End Sub

    ''' <summary>
    ''' データを画面に反映する
    ''' </summary>
    ''' <history><br/>
    '''    v2.0  2019.04.XX 新規作成<br/>
    ''' </history><br/>
    Private Sub updateDisplay()
        ' Each setting picks one button of its pair, and only that button is set to checked here.
        If (m_AppOption.BulkFunctionConvertBluckOnlyIsTrue) Then
            rdo_BulkFunctionBlackOnlyToYes_Acs.Checked = True
        Else
            rdo_BulkFunctionBlackOnlyToNo_Acs.Checked = True
        End If

        If (m_AppOption.BulkFunctionConvertTrueIsColor) Then
            rdo_BulkFunctionYesToColor_Acs.Checked = True
        Else
            rdo_BulkFunctionYesToBlack_Acs.Checked = True
        End If

        If (m_AppOption.BulkFunctionConvertUserSelect) Then
            rdoSynchronizedTrack.Checked = True
        Else
            rdordoNotSynchronizedTrack.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' 画面からデータを読み込む
    ''' </summary>
    ''' <history><br/>
    '''    v2.0  2019.04.XX 新規作成<br/>
    ''' </history><br/>
    Private Sub updateData()

        ' The value is taken from the "No" button, so if neither button of the pair is checked,
        ' the setting becomes True.
        If (rdo_BulkFunctionBlackOnlyToNo_Acs.Checked) Then
            m_AppOption.BulkFunctionConvertBluckOnlyIsTrue = False
        Else
            m_AppOption.BulkFunctionConvertBluckOnlyIsTrue = True
        End If


        ' The value is taken from the color button, so if neither button of the pair is checked,
        ' the setting becomes False, the opposite default from the pair above.
        If (rdo_BulkFunctionYesToColor_Acs.Checked) Then
            m_AppOption.BulkFunctionConvertTrueIsColor = True
        Else
            m_AppOption.BulkFunctionConvertTrueIsColor = False
        End If

        ' If neither rdoSynchronizedTrack nor rdordoNotSynchronizedTrack is checked,
        ' BulkFunctionConvertUserSelect becomes False.
        If (rdoSynchronizedTrack.Checked) Then
            m_AppOption.BulkFunctionConvertUserSelect = True
        Else
            m_AppOption.BulkFunctionConvertUserSelect = False
        End If

    End Sub

    ''' <summary>
    ''' データを取得する
    ''' </summary>
    ''' <history><br/>
    '''    v2.0  2019.08.30 BulkMaintenanceMainファイル分割に伴い作成・加筆<br/>
    ''' </history><br/>
    Public Sub GetData()

        ' The screen values are copied in first so that Save writes what the user currently sees
        ' and not the values loaded by SetData.
        updateData()
        m_AppOption.Save()

    End Sub

    ''' <summary>
    ''' 【ロード処理】
    ''' 概要 : フォームのロードを行います。
    ''' </summary>
    ''' <history><br/>
    '''    V2.0  2019.04.XX 新規作成<br/>
    ''' </history><br/>
    Private Sub FBoxOptionSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' データを設定する
    ''' </summary>
    ''' <history><br/>
    '''    v2.0  2019.08.30 BulkMaintenanceMainファイル分割に伴い作成・加筆<br/>
    ''' </history><br/>
    Public Sub SetData()
        ' The load must come before the display update, because updateDisplay reads m_AppOption.
        loadData()
        updateDisplay()
    End Sub

    '''<history>
    '''   【v202用】V2.0.0.L  2019.09.04 機能一括設定の項目追加<br/>
    '''</history>
    Public Property TitleCopyOption3to2() As String
        Get
            ' The property named 3to2 reads and writes the caption of the
            ' grpBulkFuncBlackOnlyToYes group box.
            Return Me.grpBulkFuncBlackOnlyToYes.Text
        End Get
        Set(strValue As String)
            'Nothingの場合は何もしない
            If (strValue Is Nothing) Then
                ' Passing Nothing leaves the current caption unchanged, so callers can skip a
                ' caption without clearing it.
                Exit Property
            End If
            Me.grpBulkFuncBlackOnlyToYes.Text = strValue
        End Set
    End Property

    '''<history>
    '''   【v202用】V2.0.0.L  2019.09.04 機能一括設定の項目追加<br/>
    '''</history>
    Public Property rdoBulkFunctionBlackOnlyToYes() As String
        Get
            Return Me.rdo_BulkFunctionBlackOnlyToYes_Acs.Text
        End Get
        Set(strValue As String)
            'Nothingの場合は何もしない
            If (strValue Is Nothing) Then
                Exit Property
            End If
            Me.rdo_BulkFunctionBlackOnlyToYes_Acs.Text = strValue
        End Set
    End Property

    '''<history>
    '''   【v202用】V2.0.0.L  2019.09.04 機能一括設定の項目追加<br/>
    '''</history>
    Public Property rdoBulkFunctionBlackOnlyToNo() As String
        Get
            Return Me.rdo_BulkFunctionBlackOnlyToNo_Acs.Text
        End Get
        Set(strValue As String)
            'Nothingの場合は何もしない
            If (strValue Is Nothing) Then
                Exit Property
            End If
            Me.rdo_BulkFunctionBlackOnlyToNo_Acs.Text = strValue
        End Set
    End Property

    '''<history>
    '''   【v202用】V2.0.0.L  2019.09.04 機能一括設定の項目追加<br/>
    '''</history>
    Public Property DiscriptionBlackOnlyToYes() As String
        Get
            ' The property reads and writes the lblInfomation label text, with the same Nothing
            ' rule as the setters above.
            Return Me.lblInfomation.Text
        End Get
        Set(strValue As String)
            'Nothingの場合は何もしない
            If (strValue Is Nothing) Then
                Exit Property
            End If
            Me.lblInfomation.Text = strValue
        End Set
    End Property


    '''<history>
    '''   【v202用】V2.0.0.L  2019.09.04 機能一括設定の項目追加<br/>
    '''</history>
    Public Property TitleCopyOption2to3() As String
        Get
            ' The property named 2to3 maps to the grpBulkFuncYesToColor group box.
            Return Me.grpBulkFuncYesToColor.Text
        End Get
        Set(strValue As String)
            'Nothingの場合は何もしない
            If (strValue Is Nothing) Then
                Exit Property
            End If
            Me.grpBulkFuncYesToColor.Text = strValue
        End Set
    End Property

    '''<history>
    '''   【v202用】V2.0.0.L  2019.09.04 機能一括設定の項目追加<br/>
    '''</history>
    Public Property DiscriptionYesToColor() As String
        Get
            ' The property reads and writes the lblFuctionDetail label text, and a Nothing value
            ' is ignored.
            Return Me.lblFuctionDetail.Text
        End Get
        Set(strValue As String)
            'Nothingの場合は何もしない
            If (strValue Is Nothing) Then
                Exit Property
            End If
            Me.lblFuctionDetail.Text = strValue
        End Set
    End Property

    Public Function GetAppOption() As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.AppOption.CAppOption
        ' The method returns the instance held by the panel, or Nothing before SetData has run,
        ' and its three bulk-function settings are overwritten from the screen at the next
        ' GetData.
        Return Me.m_AppOption
    End Function
End Class
End Namespace
