Namespace Core.DeviceManagement.UpdateDevice
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FDummyForIPWorks
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Snmpmgr1 As nsoftware.IPWorks.Snmpmgr
    Friend WithEvents Ping1 As nsoftware.IPWorks.Ping
    Friend WithEvents Ipinfo1 As nsoftware.IPWorks.Ipinfo
    '
    '注意: 以下のプロシージャは、Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Snmpmgr1 = New nsoftware.IPWorks.Snmpmgr(Me.components)
        Me.Ping1 = New nsoftware.IPWorks.Ping(Me.components)
        Me.Ipinfo1 = New nsoftware.IPWorks.Ipinfo(Me.components)
        Me.SuspendLayout()
        '
        'Snmpmgr1
        '
        Me.Snmpmgr1.About = ""
        Me.Snmpmgr1.LocalEngineId = ""
        Me.Snmpmgr1.LocalEngineIdB = New Byte(-1) {}
        Me.Snmpmgr1.RemoteEngineId = ""
        Me.Snmpmgr1.RemoteEngineIdB = New Byte(-1) {}
        Me.Snmpmgr1.SNMPVersion = nsoftware.IPWorks.SnmpmgrSNMPVersions.snmpverV2c
        '
        'Ping1
        '
        Me.Ping1.About = ""
        '
        'Ipinfo1
        '
        Me.Ipinfo1.About = ""
        '
        'FDummyForIPWorks
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(292, 273)
        Me.Name = "FDummyForIPWorks"
        Me.Text = "FDummyForIPWorks"
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
