' Edits a CLunchTime object in place through a check box and four hour/minute spinners, and raises
' OnDataChanged with that same object after every change. The caller hands the object over with
' SetValue, and the Load handler then copies its values into the controls through updateDisplay,
' so SetValue has to be called before the panel loads. Each spinner handler converts its value to
' a string, writes it back and raises the event, once on ValueChanged and again on KeyUp. The
' check box also enables or disables the time panel, so the times can only be edited while the
' setting is switched on.
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Library.GUI.ListPanel

    Public Class LunchTimePanel

        ''' <summary>
        ''' Shared by every handler. Updates are written straight into this object, so the owner
        ''' sees them through its own reference as well as through OnDataChanged.
        ''' </summary>
        Private m_LunchTime As v2.DataObject.Device.AdminSetting.Permanent.Parameter.CLunchTime
        Private m_ListItemDefine As LunchTimeListItem

#Region " イベントハンドラ窓口 "

        ''' <summary>
        ''' Passes the panel's own m_LunchTime, so a listener that keeps the argument will also see
        ''' later edits made by this panel.
        ''' </summary>
        Public Event OnDataChanged(ByVal _LunchTime As v2.DataObject.Device.AdminSetting.Permanent.Parameter.CLunchTime)


#End Region

#Region " フォーム イベント処理 "

        Private Sub LunchTimePanel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
            Call CFormUtility.AddColonMark(Me.Controls, Me.lblToolTip)
            ' Filling the controls fires their ValueChanged and CheckedChanged handlers whenever a
            ' value actually differs from the control's current one, so loading can write the same
            ' values back and raise OnDataChanged.
            Call Me.updateDisplay()
        End Sub

#End Region

#Region " 公開プロパティ "

        ''' <summary>
        ''' データ設定処理
        ''' </summary>
        Public Sub SetValue(ByVal targetObject As v2.DataObject.Device.AdminSetting.Permanent.Parameter.CLunchTime, ByVal _ListItemDefine As LunchTimeListItem)
            ' Only stores the references. Nothing is shown until Load runs updateDisplay, and a
            ' later call does not refresh controls that are already loaded.
            m_ListItemDefine = _ListItemDefine
            m_LunchTime = targetObject
        End Sub

#End Region

#Region " 表示(Design) "

        ''' <summary>
        ''' フォームへの反映
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub updateDisplay()
            ' Enable is held as text. Convert.ToBoolean accepts "True" or "False" in any letter
            ' case and throws FormatException for anything else. A spinner value outside its
            ' Minimum/Maximum throws ArgumentOutOfRangeException.
            Me.chkEnable_Acs.Checked = Convert.ToBoolean(m_LunchTime.Enable)
            ' The nudOntime pair shows OffTime and the nudOfftime pair shows OnTime, and the
            ' handlers below keep the same pairing. For example, nudOntimeHH set to 12 later
            ' writes "12" into OffTime.Hour.
            Me.nudOntimeHH.Value = Convert.ToDecimal(m_LunchTime.OffTime.Hour)
            Me.nudOntimeMM.Value = Convert.ToDecimal(m_LunchTime.OffTime.Minute)

            Me.nudOfftimeHH.Value = Convert.ToDecimal(m_LunchTime.OnTime.Hour)
            Me.nudOfftimeMM.Value = Convert.ToDecimal(m_LunchTime.OnTime.Minute)

            ' Set after the check box so the panel state is right even when Checked did not
            ' change, because CheckedChanged would then not have fired.
            Me.pnlTime.Enabled = Me.chkEnable_Acs.Checked
        End Sub

#End Region

#Region " チェックボックス "

        ''' <summary>
        ''' チェックボックスがチェックされた場合の処理
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks>ここでは、MODEのenable="True" or "False"としている</remarks>
        Private Sub chkEnable_Acs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnable_Acs.CheckedChanged
            ' Stored as "True" or "False", the same text that updateDisplay reads back with
            ' Convert.ToBoolean.
            m_LunchTime.Enable = Convert.ToString(Me.chkEnable_Acs.Checked)
            ' Greys out the time spinners while the setting is disabled. Their values stay in
            ' m_LunchTime unchanged.
            Me.pnlTime.Enabled = Me.chkEnable_Acs.Checked
            RaiseEvent OnDataChanged(m_LunchTime)
        End Sub

#End Region

#Region " 抑止解放・時刻（時）更新 "
        ''' <summary>
        ''' 抑止解放・時刻（時）が更新された場合の処理
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub nudOfftimeHH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudOfftimeHH.ValueChanged
            ' The decimal is stored as text, so 13 becomes "13" in OnTime.Hour.
            m_LunchTime.OnTime.Hour = Convert.ToString(Me.nudOfftimeHH.Value)
            RaiseEvent OnDataChanged(m_LunchTime)
        End Sub

#End Region

#Region " 抑止解放・時刻（分）更新 "
        ''' <summary>
        ''' 抑止解放・時刻（分）が更新された場合の処理
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub nudOfftimeMM_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudOfftimeMM.ValueChanged
            m_LunchTime.OnTime.Minute = Convert.ToString(Me.nudOfftimeMM.Value)
            RaiseEvent OnDataChanged(m_LunchTime)
        End Sub

#End Region

#Region " 抑止設定・時刻（時）更新 "
        ''' <summary>
        ''' 抑止設定・時刻（時）が更新された場合の処理
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub nudOntimeHH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudOntimeHH.ValueChanged
            ' Writes to OffTime, matching the pairing used in updateDisplay.
            m_LunchTime.OffTime.Hour = Convert.ToString(Me.nudOntimeHH.Value)
            RaiseEvent OnDataChanged(m_LunchTime)
        End Sub

#End Region

#Region " 抑止設定・時刻（分）更新 "
        ''' <summary>
        ''' 抑止設定・時刻（分）が更新された場合の処理
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub nudOntimeMM_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudOntimeMM.ValueChanged
            m_LunchTime.OffTime.Minute = Convert.ToString(Me.nudOntimeMM.Value)
            RaiseEvent OnDataChanged(m_LunchTime)
        End Sub

#End Region

#Region " 抑止解放・時刻（時）更新 "
        ''' <summary>
        ''' 抑止解放・時刻（時）が更新された場合の処理
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub nudOfftimeHH_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nudOfftimeHH.KeyUp
            ' Repeats the ValueChanged write on key release so that each typed keystroke reaches
            ' m_LunchTime and the listeners. When ValueChanged also fired, one edit raises
            ' OnDataChanged twice.
            m_LunchTime.OnTime.Hour = Convert.ToString(Me.nudOfftimeHH.Value)
            RaiseEvent OnDataChanged(m_LunchTime)
        End Sub

#End Region

#Region " 抑止解放・時刻（分）更新 "
        ''' <summary>
        ''' 抑止解放・時刻（分）が更新された場合の処理
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub nudOfftimeMM_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nudOfftimeMM.KeyUp
            m_LunchTime.OnTime.Minute = Convert.ToString(Me.nudOfftimeMM.Value)
            RaiseEvent OnDataChanged(m_LunchTime)
        End Sub

#End Region

#Region " 抑止設定・時刻（時）更新 "
        ''' <summary>
        ''' 抑止設定・時刻（時）が更新された場合の処理
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub nudOntimeHH_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nudOntimeHH.KeyUp
            ' Same key-release write as above, here for OffTime.Hour.
            m_LunchTime.OffTime.Hour = Convert.ToString(Me.nudOntimeHH.Value)
            RaiseEvent OnDataChanged(m_LunchTime)
        End Sub

#End Region

#Region " 抑止設定・時刻（分）更新 "
        ''' <summary>
        ''' 抑止設定・時刻（分）が更新された場合の処理
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub nudOntimeMM_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nudOntimeMM.KeyUp
            m_LunchTime.OffTime.Minute = Convert.ToString(Me.nudOntimeMM.Value)
            RaiseEvent OnDataChanged(m_LunchTime)
        End Sub

#End Region

    End Class
End Namespace
