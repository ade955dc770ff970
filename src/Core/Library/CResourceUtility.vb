' Localizes Windows Forms screens and messages from the main assembly's string resources. The
' SetResource overloads walk a form's or user control's control tree. They build keys from a root
' type name and each control's Name, then assign Text, ToolTip text and ListView column headers.
' The GetResource family builds message and menu keys the same way. Every lookup ends in
' GetResource(String), which tries the current UI culture, then English, and returns the key
' prefixed with "_" when both are blank; the tooltip code relies on that marker to skip missing
' entries.
Option Strict On
Option Explicit On
Option Compare Binary


Imports System
Imports System.Windows.Forms
Imports System.IO
Imports System.Collections
Imports System.Globalization
Imports System.Resources
Imports System.Reflection
Imports System.Text.RegularExpressions

Imports DRADEVIO.bt.psa.v4.Core.DeviceManagement.AccessControl

Namespace Core.Library

''' <summary>
''' リソース検索を行うユーティリティークラスです.
''' </summary>
Public Class CResourceUtility

	Private Shared guiclassNames As ArrayList
	''' <summary>
	''' Built once from the UI culture current when the class is first used; later changes to
	''' CurrentUICulture are not seen by lookups.
	''' </summary>
	Private Shared myCultureInfo As New CultureInfo(CultureInfo.CurrentUICulture.Name)
	''' <summary>
	''' Fallback culture, tried when the current culture yields an empty or missing string.
	''' </summary>
	Private Shared myCultureInfoDefault As New CultureInfo("en")

	Private Const DEFAULT_NAMESPACE As String = "DRADEVIO.bt.psa.v4.Core.Message."

	''' <summary>
	''' Controls whose Name ends with this suffix keep their designer Text, but they still get
	''' tooltips and their children are still walked.
	''' </summary>
	Private Const NOT_TARGET_SUFFIX As String = "_No"

	''' <summary>
	''' When True, GetResource skips the current culture and reads only the English fallback.
	''' </summary>
	Private Shared myDefault As Boolean
	Private Shared myToolTipTargetControlNameList As New ArrayList

	Private Shared mySetTextControlNameList As New ArrayList

	''' <summary>
	''' 初期化子 
	''' </summary>
	Shared Sub New()
		guiclassNames = New System.Collections.ArrayList
		guiclassNames.Add("System.Windows.Forms.Form")
		guiclassNames.Add("System.Windows.Forms.UserControl")
		' Only these exact runtime types get tooltips; FullName is compared as a string, so a
		' class derived from Button does not match.
		With myToolTipTargetControlNameList
			.Add("System.Windows.Forms.TextBox")
			.Add("System.Windows.Forms.Button")
			.Add("System.Windows.Forms.CheckBox")
			.Add("System.Windows.Forms.RadioButton")
			.Add("System.Windows.Forms.ComboBox")
			.Add("System.Windows.Forms.TabPage")
		End With
		' Only these exact runtime types get their Text replaced; the check is by full type name,
		' so derived control classes are skipped.
		With mySetTextControlNameList
			.Add("System.Windows.Forms.Button")
			.Add("System.Windows.Forms.CheckBox")
			.Add("System.Windows.Forms.RadioButton")
			.Add("System.Windows.Forms.GroupBox")
            .Add("System.Windows.Forms.MenuItem")
            .Add("System.Windows.Forms.Label")
            .Add("System.Windows.Forms.LinkLabel")
            .Add("System.Windows.Forms.ToolBarButton")
            .Add("System.Windows.Forms.TabPage")
        End With
	End Sub

	''' <summary>
	''' Formに対して、リソースをセットします。
	''' </summary>
	''' <param name="_form">対象のForm</param>
	''' <param name="_ToolTip">ToolTip</param>
	''' <remarks>対象となるアプリケーションの利用者に対して、ToolTip,Text設定を行います。
	''' </remarks>
	Public Shared Sub SetResource(ByVal _form As Form, _
				Optional ByVal _ToolTip As ToolTip = Nothing, _
				Optional ByVal _Menu As MainMenu = Nothing)

		' The form's full type name is the key root: form type "App.FMain" reads its title from
		' "App.FMain" and a button btnOk from "App.FMain.btnOk".
		Dim _RootName As String = _form.GetType.FullName

		'自分自身設定
		_form.Text = GetResource(_RootName)

		Dim ctrlName As String

		Dim _ctrl As Control
		Dim myType As Type = _form.GetType
		Dim myProperties As PropertyInfo() = myType.GetProperties()
		Dim myPropertyInfo As PropertyInfo
		' Menu items are found by reflection over the form's public properties whose declared type
		' is exactly MenuItem, keyed by property name; each such property must return an instance
		' or the Text assignment throws.
		For Each myPropertyInfo In myProperties

			'Menu設定の場合
			If (myPropertyInfo.PropertyType Is GetType(MenuItem)) Then
				ctrlName = myPropertyInfo.Name
				Dim mi As MenuItem = CType(myPropertyInfo.GetValue(_form, Nothing), MenuItem)
				mi.Text = GetResource(_RootName & "." & ctrlName)
			End If
		Next

		'子階層へ
		For i As Integer = 0 To _form.Controls.Count - 1
			_ctrl = _form.Controls.Item(i)

			' Text is replaced only for listed types not named with the _No suffix; a missing key
			' shows as "_" plus the key.
			If mySetTextControlNameList.Contains(_ctrl.GetType.FullName) AndAlso _
					Not _ctrl.Name.EndsWith(NOT_TARGET_SUFFIX) Then
				_ctrl.Text = GetResource(_ctrl, _RootName)
			End If

			'タブのToolTip設定に対応 2008.3.6
			setResourceToolTip(_RootName, _ctrl, _ToolTip)

			' ListView columns get headers keyed Col0, Col1 and so on; other controls are recursed
			' with the same root, so a nested control's key is root plus its own Name whatever its
			' container, and names must differ across the whole form.
			If (_ctrl.GetType.FullName.Equals("System.Windows.Forms.ListView")) Then
				setResourceListView(_RootName, CType(_ctrl, ListView))
			Else
				SetResource(_RootName, _ctrl.Controls, _ToolTip)
			End If
			ctrlName = ""
		Next


	End Sub

	' テキスト設定対象外コントロールを指定可能にしたSetTextメソッド
	''' <summary>
	''' Formに対して、リソースをセットします。
	''' </summary>
	''' <param name="_form">対象のForm</param>
	''' <param name="_ToolTip">ToolTip</param>
	''' <param name="notTargetControls">対象から除外するコントロール</param>
	''' <remarks>対象となるアプリケーションの利用者に対して、ToolTip,Text設定を行います。
	''' </remarks>
	Public Shared Sub SetResource(ByVal _form As Form, _
				ByVal _ToolTip As ToolTip, _
				ByVal notTargetControls() As Control)

		' Same walk as the first overload, except that controls whose Name matches a Name in
		' notTargetControls get neither Text nor tooltip.
		Dim _RootName As String = _form.GetType.FullName

		'自分自身設定
		_form.Text = GetResource(_RootName)

		Dim _ctrl As Control

		' A Nothing notTargetControls means no exclusions, but a Nothing element in the array
		' would throw when its Name is read.
		Dim itemName As String

		' テキスト設定対象外のコントロール名リストの作成
		Dim targetNameArray As ArrayList = New ArrayList

		' 指定無しの場合
		If (notTargetControls Is Nothing) Then

		Else
			' 配列内の要素分ループ
			For i As Integer = 0 To notTargetControls.Length - 1
				' コントロール名を追加
				targetNameArray.Add(notTargetControls(i).Name)
			Next
		End If

		Dim myType As Type = _form.GetType
		Dim myProperties As PropertyInfo() = myType.GetProperties()
		Dim myPropertyInfo As PropertyInfo
		For Each myPropertyInfo In myProperties

			'Menu設定の場合
			If (myPropertyInfo.PropertyType Is GetType(MenuItem)) Then
				itemName = myPropertyInfo.Name
				Dim mi As MenuItem = CType(myPropertyInfo.GetValue(_form, Nothing), MenuItem)
				mi.Text = GetResource(_RootName & "." & itemName)
			End If
		Next

		'子階層へ
		For i As Integer = 0 To _form.Controls.Count - 1
			_ctrl = _form.Controls.Item(i)

			' テキスト設定対象外コントロールでない場合のみ
			If (mySetTextControlNameList.Contains(_ctrl.GetType.FullName) AndAlso _
					 Not _ctrl.Name.EndsWith(NOT_TARGET_SUFFIX) AndAlso _
					 Not targetNameArray.Contains(_ctrl.Name)) Then
				_ctrl.Text = GetResource(_ctrl, _RootName)
			End If

			' テキスト設定対象外のツールチップ表示対象コントロールは設定しない
			If Not targetNameArray.Contains(_ctrl.Name) Then
				setResourceToolTip(_RootName, _ctrl, _ToolTip)
			End If

			' Exclusion is by Name, not instance: any control in the tree sharing an excluded name
			' is skipped too, excluded containers are still recursed into, and the same array is
			' passed down so the name list is rebuilt at each level.
			If (_ctrl.GetType.FullName.Equals("System.Windows.Forms.ListView")) Then
				setResourceListView(_RootName, CType(_ctrl, ListView))
			Else
				SetResource(_RootName, _ctrl.Controls, _ToolTip, notTargetControls)
			End If
			itemName = ""
		Next
	End Sub

	Public Shared Sub SetResource(ByVal _form As Form, _
	ByVal targetName As String, _
	Optional ByVal _ToolTip As ToolTip = Nothing, _
	Optional ByVal _Menu As MainMenu = Nothing)

		' Appending targetName lets one form class carry several key sets: type "App.FMain" with
		' "Edit" reads its title from "App.FMain.Edit" and btnOk from "App.FMain.Edit.btnOk".
		Dim _RootName As String = _form.GetType.FullName & "." & targetName

		'自分自身設定
		_form.Text = GetResource(_RootName)

		Dim ctrlName As String

		Dim _ctrl As Control
		Dim myType As Type = _form.GetType
		Dim myProperties As PropertyInfo() = myType.GetProperties()
		Dim myPropertyInfo As PropertyInfo
		For Each myPropertyInfo In myProperties

			'Menu設定の場合
			If (myPropertyInfo.PropertyType Is GetType(MenuItem)) Then
				ctrlName = myPropertyInfo.Name
				Dim mi As MenuItem = CType(myPropertyInfo.GetValue(_form, Nothing), MenuItem)
				mi.Text = GetResource(_RootName & "." & ctrlName)
			End If
		Next

		'子階層へ
		For i As Integer = 0 To _form.Controls.Count - 1
			_ctrl = _form.Controls.Item(i)

			If mySetTextControlNameList.Contains(_ctrl.GetType.FullName) AndAlso _
					Not _ctrl.Name.EndsWith(NOT_TARGET_SUFFIX) Then
				_ctrl.Text = GetResource(_ctrl, _RootName)
			End If

			'タブのToolTip設定に対応 2008.3.6
			setResourceToolTip(_RootName, _ctrl, _ToolTip)

			If (_ctrl.GetType.FullName.Equals("System.Windows.Forms.ListView")) Then
				setResourceListView(_RootName, CType(_ctrl, ListView))
			Else
				SetResource(_RootName, _ctrl.Controls, _ToolTip)
			End If
			ctrlName = ""
		Next
	End Sub

	'1ライン22・23の間に追加↓
	Public Shared Sub SetResource(ByVal _form As Form, _
	ByVal targetControl As Control, _
	Optional ByVal _ToolTip As ToolTip = Nothing, _
	Optional ByVal _Menu As MainMenu = Nothing)

		' Keys are rooted at the target control's type name, not the form's; that root also
		' supplies the form's title and menu keys, while the controls walked are still the form's
		' own.
		Dim _RootName As String = targetControl.GetType.FullName

		'自分自身設定
		_form.Text = GetResource(_RootName)

		Dim ctrlName As String

		Dim _ctrl As Control
		Dim myType As Type = _form.GetType
		Dim myProperties As PropertyInfo() = myType.GetProperties()
		Dim myPropertyInfo As PropertyInfo
		For Each myPropertyInfo In myProperties

			'Menu設定の場合
			If (myPropertyInfo.PropertyType Is GetType(MenuItem)) Then
				ctrlName = myPropertyInfo.Name
				Dim mi As MenuItem = CType(myPropertyInfo.GetValue(_form, Nothing), MenuItem)
				mi.Text = GetResource(_RootName & "." & ctrlName)
			End If
		Next

		'子階層へ
		For i As Integer = 0 To _form.Controls.Count - 1
			_ctrl = _form.Controls.Item(i)

			If mySetTextControlNameList.Contains(_ctrl.GetType.FullName) AndAlso _
					Not _ctrl.Name.EndsWith(NOT_TARGET_SUFFIX) Then
				_ctrl.Text = GetResource(_ctrl, _RootName)
			End If

			'タブのToolTip設定に対応 2008.3.6
			setResourceToolTip(_RootName, _ctrl, _ToolTip)

			If (_ctrl.GetType.FullName.Equals("System.Windows.Forms.ListView")) Then
				setResourceListView(_RootName, CType(_ctrl, ListView))
			Else
				SetResource(_RootName, _ctrl.Controls, _ToolTip)
			End If
			ctrlName = ""
		Next
	End Sub

	''' <summary>
	''' No title or menu lookup here; only the user control's children are walked, keyed under its
	''' full type name.
	''' </summary>
	Public Shared Sub SetResource(ByVal _UserControl As UserControl, _
				Optional ByVal _ToolTip As ToolTip = Nothing, _
				Optional ByVal _Menu As MainMenu = Nothing)

		Dim ctrlName As String

		Dim _RootName As String = _UserControl.GetType.FullName

		For i As Integer = 0 To _UserControl.Controls.Count - 1
			Dim _ctrl As Control = _UserControl.Controls.Item(i)

			If mySetTextControlNameList.Contains(_ctrl.GetType.FullName) AndAlso _
					Not _ctrl.Name.EndsWith(NOT_TARGET_SUFFIX) Then
				_ctrl.Text = GetResource(_ctrl, _RootName)
			End If

			'タブのToolTip設定に対応 2008.3.6
			setResourceToolTip(_RootName, _ctrl, _ToolTip)

			If (_ctrl.GetType.FullName.Equals("System.Windows.Forms.ListView")) Then
				setResourceListView(_RootName, CType(_ctrl, ListView))
			Else
				SetResource(_RootName, _ctrl.Controls, _ToolTip)
			End If
			ctrlName = ""
		Next

	End Sub

	''' <summary>
	''' 必要 引数の可変長挙動がおかしくなるため
	''' </summary>
	''' <remarks>Private化は問題</remarks>
	Public Shared Sub SetResource(ByVal _RootName As String, _
				ByVal _controls As Control.ControlCollection, _
				ByVal _ToolTip As ToolTip)

		' Recursion worker shared by the public overloads; a Nothing collection ends the walk.
		If _controls Is Nothing Then
			Exit Sub
		End If

		Dim ctrlName As String
		Dim _ctrl As Control
		For i As Integer = 0 To _controls.Count - 1
			_ctrl = _controls.Item(i)

			If mySetTextControlNameList.Contains(_ctrl.GetType.FullName) AndAlso _
					Not _ctrl.Name.EndsWith(NOT_TARGET_SUFFIX) Then
				_ctrl.Text = GetResource(_ctrl, _RootName)
			End If

			'タブのToolTip設定に対応 2008.3.6
			setResourceToolTip(_RootName, _ctrl, _ToolTip)

			If (_ctrl.GetType.FullName.Equals("System.Windows.Forms.ListView")) Then
				setResourceListView(_RootName, CType(_ctrl, ListView))
			Else
				' Depth-first: each child's own Controls collection is finished before the next
				' sibling is handled.
				SetResource(_RootName, _ctrl.Controls, _ToolTip)
			End If
			ctrlName = ""
		Next

	End Sub
	' このメソッド内でもテキストの対象外の指定を可能にする'
	Public Shared Sub SetResource(ByVal _RootName As String, _
				ByVal _controls As Control.ControlCollection, _
				ByVal _ToolTip As ToolTip, _
				ByVal notTargetControls() As Control)

		' A Nothing collection ends the walk; the exclusion name list is rebuilt from
		' notTargetControls on every call.
		If _controls Is Nothing Then
			Exit Sub
		End If

		' テキスト設定対象外のコントロール名リストの作成
		Dim targetNameArray As ArrayList = New ArrayList
		' 指定無しの場合
		If (notTargetControls Is Nothing) Then

		Else
			' 配列内の要素分ループ
			For i As Integer = 0 To notTargetControls.Length - 1
				' コントロール名を追加
				targetNameArray.Add(notTargetControls(i).Name)
			Next
		End If

		Dim ctrlName As String
		Dim _ctrl As Control
		For i As Integer = 0 To _controls.Count - 1
			_ctrl = _controls.Item(i)

			' テキスト設定対象外コントロール出ない場合のみ
			If (mySetTextControlNameList.Contains(_ctrl.GetType.FullName) AndAlso _
					 Not _ctrl.Name.EndsWith(NOT_TARGET_SUFFIX) AndAlso _
					 Not targetNameArray.Contains(_ctrl.Name)) Then
				_ctrl.Text = GetResource(_ctrl, _RootName)
			End If

			' テキスト設定対象外のツールチップ表示対象コントロールは設定しない
			If Not targetNameArray.Contains(_ctrl.Name) Then
				setResourceToolTip(_RootName, _ctrl, _ToolTip)
			End If

			If (_ctrl.GetType.FullName.Equals("System.Windows.Forms.ListView")) Then
				setResourceListView(_RootName, CType(_ctrl, ListView))
			Else
				SetResource(_RootName, _ctrl.Controls, _ToolTip, notTargetControls)
			End If
			ctrlName = ""
		Next
	End Sub

	Private Shared Sub setResourceMenuItem( _
				ByVal _parentName As String, _
				ByVal target As MenuItem, _
				ByVal _ToolTip As ToolTip)

		Dim _resourceId As String = ""
	End Sub

	Private Shared Sub setResourceToolTip( _
				ByVal _parentName As String, _
				ByVal target As Control, _
				ByVal _ToolTip As ToolTip)

		Dim _ToolTipTarget As Boolean = True

		If _ToolTip Is Nothing Then
			_ToolTipTarget = False
		End If

		' A Nothing tooltip disables tooltips entirely; otherwise the key is root, Name and
		' ".ToolTip", e.g. "App.FMain.btnOk.ToolTip".
		If _ToolTipTarget AndAlso myToolTipTargetControlNameList.Contains(target.GetType.FullName) Then
			Dim _ctrlResID As String = _parentName & "." & target.Name
			Dim _toolTipResID As String = _ctrlResID & ".ToolTip"
			Dim toolTipText As String = GetResource(_toolTipResID)
			' GetResource marks a missing or blank entry with a leading "_", so the tooltip is
			' left unset; a real resource text that starts with "_" is skipped the same way.
			If toolTipText.StartsWith("_") Then
				'リソースが無い場合は設定しない
			Else
				_ToolTip.SetToolTip(target, toolTipText)
			End If

		End If
	End Sub

	Private Shared Sub setResourceListView(ByVal parentName As String, ByVal _ListView As ListView)

		Dim _ctrlResID As String
		With _ListView
			Dim i As Integer
			For i = 0 To _ListView.Columns.Count - 1
				' One key per column index, e.g. "App.FMain.lvUsers.Col0"; a missing header shows
				' the "_"-prefixed key.
				_ctrlResID = parentName & "." & _ListView.Name & ".Col" & i.ToString
				.Columns(i).Text = GetResource(_ctrlResID)
				_ctrlResID = ""
			Next
		End With
	End Sub

	''' <summary>
	''' 指定されたコードのリソースを環境に応じて取得します.
	''' </summary>
	''' <param name="strResourceCode">リソースコード</param>
	''' <returns>リソース内容（文字列)</returns>
	Public Overloads Shared Function GetResource(ByVal strResourceCode As String) As String


		Dim strValue As String
		' GetString returns Nothing for an unknown key, and Nothing compares equal to "" in Visual
		' Basic, so a key missing from the current culture also falls back to English.
		If Not myDefault Then
			strValue = GetResourceTran(myCultureInfo, strResourceCode)
			If strValue = "" Then
				strValue = GetResourceTran(myCultureInfoDefault, strResourceCode)
			End If
		Else
			strValue = GetResourceTran(myCultureInfoDefault, strResourceCode)
		End If

		' Trim treats Nothing as empty, so a missing, empty or whitespace-only value becomes "_"
		' plus the key, e.g. "_App.FMain.btnOk".
		If "".Equals(Trim(strValue)) Then
			Return "_" & strResourceCode
		Else
			Return strValue
		End If

	End Function
	''' <summary>
	''' Key is the form's full type name plus the given menu name, matching the keys SetResource
	''' builds for MenuItem properties.
	''' </summary>
	Public Shared Function GetResourceMenu(ByVal _form As Form, ByVal _MenuName As String) As String

		Dim _RootName As String = _form.GetType.FullName

		Dim _key As String
		_key = _RootName & "." & _MenuName
		Return GetResource(_key)
	End Function

	Public Overloads Shared Function GetResourceMessage(ByVal _MessageId As String) As String
		' A five-digit ID such as "12345" is used as the key by itself; any other ID is prefixed
		' with DEFAULT_NAMESPACE.
		Dim _Key As String
		'既存のv1リソース対応(5文字IDの場合)
		If IsV1ResourceID(_MessageId) Then
			_Key = _MessageId
		Else
			_Key = DEFAULT_NAMESPACE & _MessageId
		End If
		Return GetResource(_Key)
	End Function

	Public Overloads Shared Function GetResourceMessage(ByVal _Sender As Object, ByVal _MessageId As String) As String
		' Key is the sender's runtime type name, ".Message.", then the ID; a call with two String
		' arguments binds to the String overload below, not this one.
		Dim _RootName As String = _Sender.GetType.FullName
		Dim _Key As String
		_Key = _RootName & ".Message." & _MessageId
		Return GetResource(_Key)
	End Function

	''' <summary>
	''' v2追加部品用のリソース取得処理<br/>
	''' 引数にはv1リソースID、および部品中でのリソースで利用する名前空間を指定するものとし、
	''' それ以外はv4部品に準拠する
	''' </summary>
	''' <param name="baseNameSpace">リソースで利用する名前空間</param>
	''' <param name="_MessageId">メッセージID</param>
	Public Overloads Shared Function GetResourceMessage(ByVal baseNameSpace As String, ByVal _MessageId As String) As String
		Dim _Key As String
		' A Nothing or empty namespace falls back to a fixed root ending in ".Message.Message.",
		' which differs from the DEFAULT_NAMESPACE prefix used by the one-argument overload.
		If baseNameSpace Is Nothing OrElse "".Equals(baseNameSpace) Then
			_Key = "DRADEVIO.bt.psa.v4.Core.Message.Message." & _MessageId
		Else
			_Key = baseNameSpace & ".Message." & _MessageId
		End If
		Return GetResource(_Key)
	End Function

	''' <summary>
	''' 指定されたコードのリソースを環境に応じて取得します.
	''' </summary>
	''' <param name="objCultureInfo">指定されたカルチャ情報</param>
	''' <param name="strResourceCode">リソースコード</param>
	''' <returns>リソース内容（文字列)</returns>
	Private Shared Function GetResourceTran(ByVal objCultureInfo As CultureInfo, ByVal strResourceCode As String) As String
		Dim _ResourceValue As String

		' Dots become underscores first, so "App.FMain.btnOk" is looked up as "App_FMain_btnOk" in
		' the given culture.
		Try
			'メインアセンブリよりリソースファイルを取得して値を取得
			'common/pluginライブラリではリソースファイル中に.が含まれないように修正 2008.11
			_ResourceValue = My.Resources.Resources.ResourceManager.GetString(getNormalizedNamespace(strResourceCode), objCultureInfo)
		Catch ex As MissingManifestResourceException
			' A missing resource set becomes "", which lets GetResource fall back to English or
			' return the "_" marker.
			_ResourceValue = ""
		Catch ex As Exception
			' Any other lookup exception returns the key itself, which is not blank. GetResource then
			' shows the raw key without the "_" marker.
			_ResourceValue = strResourceCode
		End Try

		Return _ResourceValue
	End Function

	'コンボボックスの項目にArraylistをセット
	Public Overloads Shared Sub setComboBoxItem(ByVal target As ListControl, ByVal itemList As ArrayList)
		' Each item in itemList must expose public properties named DisplayMember and ValueMember;
		' the list is bound first and the member names applied after.
		target.DataSource = itemList
		target.DisplayMember = "DisplayMember"
		target.ValueMember = "ValueMember"
	End Sub

	''' <summary>
	''' リストビューのカラムヘッダタイトルを返却する.
	''' </summary>
	''' <param name="fullName">リストビューの名前空間名.</param>
	''' <param name="maxIndex">カラムヘッダ数(0 始まり).</param>
	''' <returns>カラムヘッダタイトル一覧.</returns>
	Public Shared Function GetListViewColumnTitleList(ByVal fullName As String, ByVal maxIndex As Integer) As String()
		' maxIndex is the last index, not a count: 3 gives four titles, Col0 to Col3, and -1 gives
		' an empty array. Keys are prefixed with "DRADEVIO.bt.psa.v4.".
		Dim titleList As String() = New String(maxIndex) {}	'動的確保
		Dim i As Integer
		Dim key As String
		For i = 0 To maxIndex
			key = "DRADEVIO.bt.psa.v4." & fullName & ".Col" & i.ToString
			' A missing title comes back as "_" plus its key, as with any GetResource call.
			titleList(i) = GetResource(key)
		Next
		Return titleList
	End Function

	''' <summary>
	''' 指定されたコントロールにキーを指定してその内容を返します.
	''' </summary>
	''' <param name="target">取得対象のコントロール.</param>
	''' <param name="sRootNamespace">大元の名前空間名.</param>
	''' <returns>指定したコントロールに該当するリソース内容.</returns>
	Private Shared Overloads Function GetResource(ByVal target As Control, ByVal sRootNamespace As String) As String

		Dim strResourceCode As String
		If IsV1ResourceID(target.Tag) Then
			strResourceCode = Convert.ToString(target.Tag).Trim
		Else
			strResourceCode = sRootNamespace & "." & target.Name
		End If
		'デフォルトの名前空間を省略
		strResourceCode = sRootNamespace & "." & target.Name

		' The key looked up is the root namespace plus the control's Name, e.g. "App.FMain.btnOk".
		Return GetResource(strResourceCode)

	End Function


	Private Shared Function IsV1ResourceID(ByVal tag As Object) As Boolean
		If tag Is Nothing Then Return False
		' Non-string tags are converted first, so an Integer tag 12345 counts as well as the
		' string "12345".
		Dim tagStr As String = Convert.ToString(tag).Trim
		If tagStr.Length <> 5 Then Return False
		' The length check above makes this unanchored pattern cover the whole string: "12345"
		' matches, "1234a" does not, and only ASCII digits count.
		If Regex.IsMatch(tagStr, "[0-9][0-9][0-9][0-9][0-9]") Then
			Return True
		Else
			Return False
		End If
	End Function

	''' <summary>
	''' Appends one UTF-8 line per call, and only when the fixed temp folder already exists; any
	''' write error is swallowed.
	''' </summary>
	Private Shared Sub SaveNGResources(ByVal strCode As String)
		Dim sw As StreamWriter = Nothing
		Try

			If (IO.Directory.Exists("c:\Temp") = False) Then Return
			Dim logFileName As String = "c:\Temp\CoreLog.txt"
			sw = New StreamWriter(logFileName, True, System.Text.Encoding.UTF8)
			sw.WriteLine(strCode)
			sw.Close()
		Catch ex As Exception
		Finally
			If sw Is Nothing Then
			Else
				sw.Close()
			End If
		End Try
	End Sub

	''' <summary>
	''' 名前空間中の.を_に変換します.
	''' </summary>
	''' <param name="target">変換対象</param>
	''' <returns>変換後の文字列</returns>
	Private Shared Function getNormalizedNamespace(ByVal target As String) As String
		' A Nothing key becomes "" instead of throwing on Replace.
		If target Is Nothing Then Return ""
		Return target.Replace(".", "_")
	End Function

End Class
End Namespace
