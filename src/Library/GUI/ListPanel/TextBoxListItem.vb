' Binds one text-valued setting to a TextBoxPanel. Init stores the edited and the original data
' objects, and the base class helpers read and write them by ItemPath. Only GetOldDataValueString
' reads the original; every other read and write uses the edited object. GetSettingPanel builds
' the panel, and each text change the panel reports comes back through OnItemDataChanged. That
' method writes the value into the edited object, then reports the display text and whether the
' value now differs from the original.
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Library.GUI.ListPanel
Public Class TextBoxListItem : Inherits AbstractListItemDefine
    Private m_OldValueObject As Object
    Private m_NewValueObject As Object
    Private m_Enabled As Boolean = True

    ''' <summary>
    ''' Zero means no limit: TextBoxPanel copies only a nonzero value to its TextBox.MaxLength.
    ''' </summary>
    Public MaxLength As Int32 = 0

    Private panel As TextBoxPanel

    Public Sub New()
    End Sub

#Region "クラス初期化"

    ''' <summary>
    ''' アイテム定義の初期化
    ''' </summary>
    ''' <param name="_NewValue">新しい値 データオブジェクト</param>
    ''' <param name="_OldValue">古い値 データオブジェクト</param>
    Public Overrides Sub Init(ByVal _NewValue As Object, ByVal _OldValue As Object)
        '変更後の値
        m_NewValueObject = _NewValue
        '変更前の値
        m_OldValueObject = _OldValue
    End Sub
#End Region

#Region "データ値⇒表示値"
    ''' <summary>
    ''' データ値を表示値に変換する
    ''' </summary>
    ''' <param name="_DataValue">データ値</param>
    ''' <returns>表示値</returns>
    Public Overrides Function ConvertDataValueToDisplayValue(ByVal _DataValue As Object) As String
        Return Convert.ToString(_DataValue)

    End Function
#End Region

#Region "機能設定値の取得"
    ''' <summary>
    ''' 表示値を取得する
    ''' </summary>
    ''' <returns>表示値</returns>
    Public Overrides Function GetDisplayValueString() As String

        Dim DispStr As String
        DispStr = GetDataValueString(m_NewValueObject, ItemPath)

        ' The conversion here is only Convert.ToString, so both branches return the same text, for
        ' example "abc" either way.
        If ItemType = EDisplayType.ComboBox Then
            Return ConvertDataValueToDisplayValue(DispStr)
        Else
            Return DispStr
        End If
    End Function

    ''' <summary>
    ''' 変更後のデータ値を取得する
    ''' </summary>
    ''' <returns>変更後のデータ値</returns>
    Public Overrides Function GetNewDataValueString() As String
        Return GetDataValueString(m_NewValueObject, ItemPath)
    End Function

    ''' <summary>
    ''' 変更前のデータ値を取得する
    ''' </summary>
    ''' <returns>変更前のデータ値</returns>
    Public Overrides Function GetOldDataValueString() As String
        Return GetDataValueString(m_OldValueObject, ItemPath)
    End Function
#End Region

#Region "機能設定値の設定"
    ''' <summary>
    ''' データ値を設定する
    ''' </summary>
    ''' <param name="value">設定値</param>
    ''' <returns>設定結果</returns>
    Public Overrides Function SetDataValue(ByVal value As Object) As Boolean
        Return SetDataValueSub(m_NewValueObject, value, ItemPath)
    End Function
#End Region

#Region "設定パネルの取得"
    ''' <summary>
    ''' 機能設定パネルを取得する
    ''' </summary>
    ''' <returns>機能設定パネル</returns>
    Public Overrides Function GetSettingPanel() As System.Windows.Forms.Control
        ' Each call builds a fresh panel and replaces the stored one. The resource key joins the
        ' form name and the item path, so FormFullName "F" with ItemPath "P" gives "F.P".
        panel = New TextBoxPanel
        CFormUtility.SetChildPanelControlResource(Me.panel, Me.FormFullName & "." & Me.ItemPath)
        panel.SetValue(m_NewValueObject, Me)

        ' The label's own current text is passed in. A resource text "1-8" becomes "(1-8)" and
        ' narrows the box, while an empty label leaves the panel as it is.
        panel.ValidateText(panel.lblValidateDescription.Text)

        ' The handler is attached before the panel loads, so the text filled in at load time can
        ' also arrive here as a change.
        AddHandler panel.OnDataChanged, AddressOf Me.OnItemDataChanged

        panel.Enabled = m_Enabled

        Return panel
    End Function

    Private Sub OnItemDataChanged(ByVal newValueObject As Object)
        SetDataValue(newValueObject)
        'データ変更を通知する
        Dim newValue As String = Convert.ToString(newValueObject)
        Dim oldValue As String = GetOldDataValueString()
        ' Modification is plain string equality with the original: retyping "10" over an original
        ' "10" gives isModified False.
        Dim isModified As Boolean = Not newValue.Equals(oldValue)

        Dim DisplayValue As String = ConvertDataValueToDisplayValue(newValue)

        NotifyDataChange(Index, DisplayValue, isModified)
    End Sub

#End Region
#Region "プロパティ"
    Public Overrides Property Enabled() As Boolean
        Get
            Return m_Enabled
        End Get
        Set(ByVal value As Boolean)
            m_Enabled = value
        End Set
    End Property


#End Region

End Class
End Namespace
