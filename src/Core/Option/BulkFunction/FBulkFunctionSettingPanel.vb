' Edits the bulk-function options (what to do when the audit log is nearly full, which card type
' takes priority, which bio data type to use) as radio-button pairs on a user control. SetData
' loads a CAppOption from the option file and pushes its values onto the buttons; GetData copies
' the buttons back into that same object and saves it. SetData must run before GetData or
' GetAppOption, because m_AppOption stays Nothing until loadData assigns it.
Imports DRADEVIO.bt.psa.v4.Core
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.AppOption

Namespace Core.Option.BulkFunction
Public Class FBulkFunctionSettingPanel
    Inherits System.Windows.Forms.UserControl

    'オプション変数定義
    Private m_AppOption As CAppOption

    ''' <summary>
    ''' These strings are what updateData writes into the option file, and updateDisplay also
    ''' compares against them.
    ''' </summary>
    Private Const Card_Type_FeliCa As String = "Felica"
    Private Const Card_Type_Mifare As String = "Mifare"

    Private Const Bio_Type_BioData1 As String = "BioData1"
    Private Const Bio_Type_BioData2 As String = "BioData2"

    ''' <summary>
    ''' AppOptionファイルから設定値をロードする。
    ''' </summary>
    Private Sub loadData()
        'ファイルから設定値をロードする。
        m_AppOption = CAppOption.CreateInstance(CConst.APPOPTION_FILE_NAME)

    End Sub
    ''' <summary>
    ''' 設定値を画面に反映する。
    ''' </summary>
    Private Sub updateDisplay()
        '一括処理(登録)・一括処理(削除)共通-□監査ログが一杯に近いときの処理方法
        If m_AppOption.BulkFunctionLogNearFullGoNext Then
            rdo_BulkFunctionLogNearFullGoNextTrue_Acs.Checked = True
        Else
            rdo_BulkFunctionLogNearFullGoNextFalse_Acs.Checked = True
        End If

        'カード優先順位
        If m_AppOption.BulkFunctionCardType.ToUpper.Equals(Card_Type_FeliCa.ToUpper) Then
            rdoFeliCa.Checked = True
        Else
            rdoTypeA.Checked = True
        End If

        'AU-102使用時
        If m_AppOption.BulkFunctionBioType.ToUpper.Equals(Bio_Type_BioData1.ToUpper) Then
            rdoBioData1.Checked = True
        Else
            rdoBioData2.Checked = True
        End If


    End Sub
    ''' <summary>
    ''' 画面の設定値を変数に代入する。
    ''' </summary>
    Private Sub updateData()
        '一括処理(登録)・一括処理(削除)共通-□監査ログが一杯に近いときの処理方法
        If rdo_BulkFunctionLogNearFullGoNextTrue_Acs.Checked = True Then
            m_AppOption.BulkFunctionLogNearFullGoNext = True
        Else
            m_AppOption.BulkFunctionLogNearFullGoNext = False
        End If

        'カード優先順位
        If rdoFeliCa.Checked Then
            m_AppOption.BulkFunctionCardType = Card_Type_FeliCa
        Else
            ' rdoTypeA is saved under the Mifare name, so the next load shows it again through the
            ' else branch of updateDisplay.
            m_AppOption.BulkFunctionCardType = Card_Type_Mifare
        End If

        'AU-102使用時
        If rdoBioData1.Checked Then
            m_AppOption.BulkFunctionBioType = Bio_Type_BioData1
        Else
            m_AppOption.BulkFunctionBioType = Bio_Type_BioData2
        End If

    End Sub
    ''' <summary>
    ''' 値変更された設定値を保存する。
    ''' </summary>
    Public Sub GetData()
        '変数に設定する。
        updateData()
        '設定値を保存する。
        m_AppOption.Save()

    End Sub
    Private Sub FBoxOptionSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' 設定値をフォームに設定する。
    ''' </summary>
    Public Sub SetData()
        loadData()
        '取得した設定値を表示に反映
        updateDisplay()

    End Sub

#Region "clsJobKindパラメータ用Get/Set函数"

    ''' <summary>
    ''' 【プロパティ定義】グループタイトル「監査ログ一杯の対応」
    ''' </summary>
    Public Property TitleLogOption() As String
        Get
            Return grpLogOptionBox.Text
        End Get
        Set(ByVal Value As String)

            ' A Nothing value leaves the current caption in place. An empty string still replaces
            ' it.
            If Value IsNot Nothing Then
                grpLogOptionBox.Text = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' 【プロパティ定義】メッセージ「監査ログが一杯に近いとき処理を中止する」
    ''' </summary>
    Public Property TitleAbortBulkFunctionLogNearFull() As String
        Get
            Return rdo_BulkFunctionLogNearFullGoNextFalse_Acs.Text
        End Get
        Set(ByVal Value As String)

            If Value IsNot Nothing Then
                rdo_BulkFunctionLogNearFullGoNextFalse_Acs.Text = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' 【プロパティ定義】メッセージ「監査ログが一杯に近いとき処理を続ける」
    ''' </summary>
    Public Property TitleContinueBulkFunctionLogNearFull() As String
        Get
            Return rdo_BulkFunctionLogNearFullGoNextTrue_Acs.Text
        End Get
        Set(ByVal Value As String)

            If Value IsNot Nothing Then
                rdo_BulkFunctionLogNearFullGoNextTrue_Acs.Text = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' 【プロパティ定義】ラジオボタン「監査ログが一杯に近いとき処理を続ける」
    ''' </summary>
    Public Property rdoBulkFunctionContinue() As Boolean
        Get
            Return rdo_BulkFunctionLogNearFullGoNextTrue_Acs.Checked
        End Get
        Set(ByVal Value As Boolean)

            ' Setting True on one radio button normally clears its sibling in the same group.
            ' Setting False can leave both buttons unchecked.
            rdo_BulkFunctionLogNearFullGoNextTrue_Acs.Checked = Value
        End Set
    End Property

    ''' <summary>
    ''' 【プロパティ定義】ラジオボタン「監査ログが一杯に近いとき処理を中止する」
    ''' </summary>
    Public Property rdoBulkFunctionAbort() As Boolean
        Get
            Return rdo_BulkFunctionLogNearFullGoNextFalse_Acs.Checked
        End Get
        Set(ByVal Value As Boolean)

            rdo_BulkFunctionLogNearFullGoNextFalse_Acs.Checked = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' AppOptionを取得する
    ''' </summary>
    ''' <returns>AppOption</returns>
    Public Function GetAppOption() As CAppOption
        ' Returns Nothing if SetData has not run yet. Otherwise it returns the shared instance,
        ' which reflects updateData's changes only after GetData.
        Return m_AppOption
    End Function

End Class
End Namespace
