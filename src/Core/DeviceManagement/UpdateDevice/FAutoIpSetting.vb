' Shows one device's host address, model name and MAC address and lets the user enter an IP
' address, with the subnet mask and default gateway prefilled from the local machine when the
' dialog loads. Callers set DeviceManagementInfo, which fills the labels and the IP box, and
' RegisteredDeviceManagementInfoList, which the duplicate check reads. On OK the IP text must pass
' a format check and must not match any registered host address before the dialog closes with OK.
' The caller then reads HostAddress, SubnetMask and DefaultGateway.
Option Strict Off
Option Explicit On

Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Core.DeviceManagement.UpdateDevice
Public Class FAutoIpSetting
    Inherits System.Windows.Forms.Form
    Private m_DeviceManagementInfo As CDeviceManagementInfo
    ''' <summary>
    ''' Starts as an empty collection, so if the list is never set the duplicate check matches
    ''' nothing.
    ''' </summary>
    Private m_RegisteredDeviceManagementInfoList As CDeviceManagementInfoCollection = New CDeviceManagementInfoCollection

    Public Property DeviceManagementInfo() As CDeviceManagementInfo
        Get
            ' Hands out a copy, so callers cannot change the form's stored info.
            Return m_DeviceManagementInfo.Copy()
        End Get
        Set(ByVal value As CDeviceManagementInfo)
            m_DeviceManagementInfo = value.Copy
            updateDisplay()
        End Set
    End Property

    Public Property RegisteredDeviceManagementInfoList() As CDeviceManagementInfoCollection
        Get
            ' Returns the stored collection itself, while the setter stores a copy.
            Return m_RegisteredDeviceManagementInfoList
        End Get
        Set(ByVal value As CDeviceManagementInfoCollection)
            m_RegisteredDeviceManagementInfoList = value.Copy
        End Set
    End Property

    Private Sub updateDisplay()
        Me.lblSourceIPValue_No.Text = m_DeviceManagementInfo.HostAddress
        Me.lblModelNameValue_No.Text = m_DeviceManagementInfo.ModelName
        Me.lblMacAddressValue_No.Text = m_DeviceManagementInfo.MacAddress
        ' The IP box starts with the device's current address for the user to edit.
        Me.txtIPAddress.Text = m_DeviceManagementInfo.HostAddress
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'IPアドレスの入力チェック
        Select Case DRADEVIO.bt.psa.v4.Library.Validate.CCheckUtil.IsIPAddress(Me.txtIPAddress.Text)
            ' Result 1 shows the required-field error and result 2 the input error; any other
            ' result goes on to the duplicate check.
            Case 1
                CMessageBox.ShowError("Common.ErrorRequired")
                Me.txtIPAddress.Focus()
                Exit Sub
            Case 2
                CMessageBox.ShowError("Common.ErrorInput")
                Me.txtIPAddress.Focus()
                Exit Sub
        End Select
        '登録済み機器との重複チェック
        If checkDuplicate(Me.txtIPAddress.Text) Then
            CMessageBox.ShowError("Common.ErrorConflictedAddress")
            Me.txtIPAddress.Focus()
            Exit Sub
        End If
        ' Reached only after both checks pass; setting DialogResult closes a modal dialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Meant to be read after OK; returns the text exactly as typed.
    ''' </summary>
    Public ReadOnly Property HostAddress() As String
        Get
            Return Me.txtIPAddress.Text
        End Get
    End Property

    Public ReadOnly Property SubnetMask() As String
        Get
            Return Me.txtSubnetMask.Text
        End Get
    End Property

    Public ReadOnly Property DefaultGateway() As String
        Get
            Return Me.txtDefaultGateway.Text
        End Get
    End Property

    Private Sub FAutoIpSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'ダイアログの初期設定
        CFormUtility.SetCommonFormStyle(Me, Me.ToolTip1)

        CFormUtility.AddColonMark(Me.Controls, Me.lblTopDescription)

        'gateway等の初期表示
        Dim tcpUtil As DRADEVIO.bt.psa.v4.Library.Routing.CTcpUtil = New DRADEVIO.bt.psa.v4.Library.Routing.CTcpUtil
        ' Must run before DefaultGateway and SubnectMask are read below.
        tcpUtil.GetLocalGatewayAndSubnet()
        Me.txtDefaultGateway.Text = tcpUtil.DefaultGateway
        Me.txtSubnetMask.Text = tcpUtil.SubnectMask
    End Sub

    Private Function checkDuplicate(ByVal ip As String) As Boolean
        For index As Integer = 0 To Me.m_RegisteredDeviceManagementInfoList.Count - 1
            If Me.m_RegisteredDeviceManagementInfoList.Item(index).HostAddress.Equals(ip) Then
                Return True
            End If
        Next
        Return False
    End Function

End Class
End Namespace
