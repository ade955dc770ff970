' Dialog for editing the start and end addresses of an IPv6 filtering address range. The caller
' sets the range through the FilteringAddressRange property before showing the form. On load, the
' two addresses fill the text boxes. OK checks the start box first and then the end box, and only
' when both pass does it write the text back into the held range and close with OK. The caller
' reads the edited range back through the same property.
Imports DRADEVIO.bt.psa.v2.DataObject.Device.AdminSetting.Network.Parameter

Namespace Core.Options.Template

Public Class FIPv6FilterRangeEdit

    ''' <summary>
    ''' Range being edited. It stays Nothing until the property is set, and then updateDisplay and
    ''' updateData both return without doing anything.
    ''' </summary>
    Private m_FilteringAddressRange As CFilteringAddressRange

    ''' <summary>
    ''' フォーム初期化
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' 表示データ
    ''' </summary>
    Public Property FilteringAddressRange() As CFilteringAddressRange
        Get
            Return Me.m_FilteringAddressRange.Copy
        End Get
        Set(ByVal Value As CFilteringAddressRange)
            ' Value must not be Nothing, because Copy is called on it directly.
            Me.m_FilteringAddressRange = Value.Copy
        End Set
    End Property

    ''' <summary>
    ''' アクセスライブラリフォームロード
    ''' </summary>
    Private Sub IpRangeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' アクセスライブラリフォームに共通のスタイル適用
        Library.CFormUtility.SetCommonFormStyle(Me, Me.ToolTip1)
        ' アクセスライブラリフォームにコロン追加
        Library.CFormUtility.AddColonMark(Me.Controls, Me.lblStartIPComment, Me.lblEndIPComment)

        '再描画
        updateDisplay()
    End Sub

    ''' <summary>
    ''' データを表示します.
    ''' </summary>
    Private Sub updateDisplay()
        If Me.m_FilteringAddressRange Is Nothing Then Return
        Me.txtStartIP.Text = Me.m_FilteringAddressRange.StartAddress
        Me.txtEndIP.Text = Me.m_FilteringAddressRange.EndAddress
    End Sub

    ''' <summary>
    ''' 表示データをプロパティデータに反映
    ''' </summary>
    Private Sub updateData()
        If Me.m_FilteringAddressRange Is Nothing Then Return
        Me.m_FilteringAddressRange.StartAddress = Me.txtStartIP.Text
        Me.m_FilteringAddressRange.EndAddress = Me.txtEndIP.Text
    End Sub

    ''' <summary>
    ''' OKボタンクリック
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        '入力チェック後反映
        If Me.checkData Then
            ' The text is written back only after both boxes pass, so a rejected entry never
            ' reaches the held range.
            Me.updateData()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            ' None keeps the dialog open after the click, so the user can correct the box that now
            ' has focus.
            Me.DialogResult = Windows.Forms.DialogResult.None
        End If
    End Sub

    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <returns>True:入力値OK False:不正入力あり</returns>
    Private Function checkData() As Boolean
        '開始アドレスフォーマットチェック
        Dim addr As String = txtStartIP.Text
        ' The start box is checked first, so when both boxes are bad, only the start box gets
        ' focus and only one message is shown.
        If Not IsIPv6(addr) Then
            '問題
            txtStartIP.Focus()
            Library.CMessageBox.ShowError("Common.ErrorIP")
            Return False
        End If

        '終了アドレスフォーマットチェック
        addr = txtEndIP.Text
        If Not IsIPv6(addr) Then
            '問題
            txtEndIP.Focus()
            Library.CMessageBox.ShowError("Common.ErrorIP")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' IPv6フォーマットチェック
    ''' </summary>
    ''' <param name="addr">文字列</param>
    Private Function IsIPv6(ByVal addr As String) As Boolean
        ' Only the characters are checked, not the structure: "fe80::1/64" passes, while an
        ' empty box or one with no hex digit (other than "::") does not.
        If System.Text.RegularExpressions.Regex.IsMatch(addr, "^[0-9a-fA-F:/]*$") = False Then
            Return False
        End If
        If String.IsNullOrEmpty(addr) OrElse Not System.Text.RegularExpressions.Regex.IsMatch(addr, "[0-9a-fA-F]|^::$") Then
            Return False
        End If
        Return True
    End Function

End Class

End Namespace
