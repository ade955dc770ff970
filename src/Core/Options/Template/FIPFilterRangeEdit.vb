' A Windows Forms dialog that edits the start and end addresses of a filtering address range. The
' caller assigns the range through the property, which stores the result of Copy. Load then puts
' its addresses into the two text boxes. OK validates both boxes against an IP pattern and writes
' them back into the stored range only when both match, and reading the property then returns a
' Copy of that range.
Imports System.Text.RegularExpressions
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Core.Options.Template
Public Class FIPFilterRangeEdit

#Region "変数"

    '内部変数
    Private m_FilteringAddressRange As v2.DataObject.Device.AdminSetting.Network.Parameter.CFilteringAddressRange

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' Set this before the form loads, because Load reads the stored field to fill the text boxes.
    ''' </summary>
    Public Property FilteringAddressRange() As v2.DataObject.Device.AdminSetting.Network.Parameter.CFilteringAddressRange
        Get
            Return m_FilteringAddressRange.Copy
        End Get
        Set(ByVal ipr As v2.DataObject.Device.AdminSetting.Network.Parameter.CFilteringAddressRange)
            m_FilteringAddressRange = ipr.Copy
        End Set
    End Property

#End Region

#Region "イベント"

    '**********************************************************************************
    '*	ロードイベント
    '*	【機能】	
    '*	【戻り値】	なし
    '*	【引数】	なし
    '**********************************************************************************
    Private Sub IpRangeEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CFormUtility.SetCommonFormStyle(Me, Me.ToolTip1)
        CFormUtility.AddColonMark(Me.Controls, Me.lblStartIPComment, Me.lblEndIPComment)
        ' The boxes are filled after the common style and colon marks are applied.
        updateDisplay()
    End Sub

    '**********************************************************************************
    '*	OKボタンクリックイベント
    '*	【機能】	
    '*	【戻り値】	なし
    '*	【引数】	なし
    '**********************************************************************************
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' When a check fails, checkData has already focused the bad box and shown the error, and
        ' the None result keeps the dialog open for correction.
        If checkData() = True Then
            updateData()
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.None
        End If
    End Sub

#End Region

#Region "メソッド"


    '**********************************************************************************
    '*	表示更新
    '*	【機能】	
    '*	【戻り値】	なし
    '*	【引数】	なし
    '**********************************************************************************
    Private Sub updateDisplay()
        ' If the property was never set, the text boxes keep whatever text they already had.
        If m_FilteringAddressRange Is Nothing Then Exit Sub
        Me.txtStartIP.Text = m_FilteringAddressRange.StartAddress
        Me.txtEndIP.Text = m_FilteringAddressRange.EndAddress
    End Sub

    '**********************************************************************************
    '*	データ更新
    '*	【機能】	
    '*	【戻り値】	なし
    '*	【引数】	なし
    '**********************************************************************************
    Private Sub updateData()
        ' If no range was assigned, nothing is written, but btnOk_Click still sets the OK result.
        If m_FilteringAddressRange Is Nothing Then Exit Sub
        m_FilteringAddressRange.StartAddress = Me.txtStartIP.Text
        m_FilteringAddressRange.EndAddress = Me.txtEndIP.Text
    End Sub

    '**********************************************************************************
    '*	チェック
    '*	【機能】	
    '*	【戻り値】	True:正常 False:エラー
    '*	【引数】	なし
    '**********************************************************************************
    Private Function checkData() As Boolean
        Dim ip As String
        ip = Me.txtStartIP.Text
        ' The start address is checked first, so when both are invalid only the start box gets
        ' focus and an error.
        If Regex.IsMatch(ip, CConst.REGEXP_IP_ADDRESS) = False Then
            Me.txtStartIP.Focus()
            CMessageBox.ShowError("Common.ErrorIP")
            Return False
        End If
        ip = Me.txtEndIP.Text
        If Regex.IsMatch(ip, CConst.REGEXP_IP_ADDRESS) = False Then
            Me.txtEndIP.Focus()
            CMessageBox.ShowError("Common.ErrorIP")
            Return False
        End If

        ' Reached only when both boxes match the pattern.
        Return True
    End Function

#End Region

End Class
End Namespace
