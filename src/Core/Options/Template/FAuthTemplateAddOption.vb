' Shows a dialog where the user picks one of three authentication modes with radio buttons and
' reads the choice back through two string properties, AuthType and TrackType. On load, myInit
' applies common form styling, sets the initial enabled state of grpTrack, and only then attaches
' the shared CheckedChanged handler. After that, every mode change re-runs
' updateControlEnableDisable. If no mode button is checked, both properties return an empty
' string.
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Core.Options.Template
Public Class FAuthTemplateAddOption

    Public Sub New()
        InitializeComponent()
    End Sub

    '----------------------------------------------------------------------------
    ' 初期化処理
    '----------------------------------------------------------------------------
    Private Sub myInit()
        'フォーム共通設定
        CFormUtility.SetCommonFormStyle(Me, ToolTip1)

        '画面項目の活性・非活性制御
        Call updateControlEnableDisable()

        'イベントに登録
        AddHandler rdoUSER_Acs.CheckedChanged, AddressOf Me.rdoUSER_Acs_CheckedChanged
        ' All three mode buttons share one handler because any change only needs grpTrack's state
        ' recomputed. The state was already computed once above, before these handlers existed.
        AddHandler rdoUSERTRACK_Acs.CheckedChanged, AddressOf Me.rdoUSER_Acs_CheckedChanged
        AddHandler rdoTRACK_Acs.CheckedChanged, AddressOf Me.rdoUSER_Acs_CheckedChanged
    End Sub

    '----------------------------------------------------------------------------
    ' フォームロード処理
    '----------------------------------------------------------------------------
    Private Sub FAuthTemplateAddOption_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        myInit()
    End Sub

#Region "[My Property] 認証設定"
    ''' <summary>
    ''' [My Property] AuthType
    ''' </summary>
    Public ReadOnly Property AuthType() As String
        Get
            ' Both user-authentication modes map to "Device", and only tracking-only gives "None".
            ' The checks run in order, so the first checked button decides the result.
            If rdoUSER_Acs.Checked Then
                Return "Device"
            End If
            If rdoUSERTRACK_Acs.Checked Then
                Return "Device"
            End If
            If rdoTRACK_Acs.Checked Then
                Return "None"
            End If
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' [My Property] TrackType
    ''' </summary>
    Public ReadOnly Property TrackType() As String
        Get
            If rdoUSER_Acs.Checked Then
                Return "None"
            End If
            If rdoUSERTRACK_Acs.Checked Then
                Return "AccountPassword"
            End If
            If rdoTRACK_Acs.Checked Then
                ' rdoAccount_Acs is consulted only in tracking-only mode. For example,
                ' tracking-only with rdoAccount_Acs unchecked yields AuthType "None" and TrackType
                ' "Password".
                If rdoAccount_Acs.Checked Then
                    Return "AccountPassword"
                Else
                    Return "Password"
                End If
            End If
            Return ""
        End Get
    End Property
#End Region

    '----------------------------------------------------------------------------
    ' ラジオボタン(認証モード選択)が押された
    '----------------------------------------------------------------------------
    Private Sub rdoUSER_Acs_CheckedChanged( _
        ByVal sender As Object, ByVal e As EventArgs)

        Call updateControlEnableDisable()
    End Sub

    '----------------------------------------------------------------------------
    ' 画面項目の活性・非活性制御
    '----------------------------------------------------------------------------
    Private Sub updateControlEnableDisable()
        Dim IsEnableTrack As Boolean = True
        Dim IsVisibleTrack As Boolean = True

        IsEnableTrack = True
        ' Either user-authentication mode disables grpTrack. Tracking-only or no selection leaves
        ' it enabled.
        If rdoUSER_Acs.Checked Then
            'ユーザー認証 のみ
            IsEnableTrack = False
        ElseIf rdoUSERTRACK_Acs.Checked Then
            'ユーザー認証 及び 部門管理
            IsEnableTrack = False
        ElseIf rdoTRACK_Acs.Checked Then
            '部門管理
            IsVisibleTrack = False
        End If

        'グループ枠を非表示にすると項目が重なるため非表示にもできないので無効にする
        grpTrack.Enabled = IsEnableTrack

    End Sub

End Class
End Namespace
