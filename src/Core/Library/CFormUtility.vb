' Applies a common look and behavior to Windows Forms screens and offers small UI helpers. Each
' SetCommonFormStyle overload runs the same two style steps before handing the form to an overload
' of CResourceUtility.SetResource for its texts. The first step, setFormStyle1, sets window
' buttons, a help provider found by reflection, the UI culture and fonts. The second,
' setTextBoxStyle, walks the whole control tree to hook select-all on TextBox focus and help
' display on LinkLabel clicks; HelpLinkClicked later climbs from the clicked link to its form and
' calls DoShowHelp. The shared defaultFont, captured once by the static constructor, is what
' InitFont copies onto every control.
Imports System.Globalization
Imports System.Reflection
Namespace Core.Library
    ''' <summary>
    ''' 画面表示に使うユーティティクラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class CFormUtility

        '各項目に設置するマーク制御定数
        Private Const NECESSARY_MARK As String = "*" '必須
        ''' <summary>
        ''' Colon closing a field caption; AddNECESSARY_MARK keeps it last by inserting the required
        ''' mark before it, and both AddColonMark overloads append it only when it is missing.
        ''' </summary>
        Private Const FIELD_END_MARK As String = ":" '項目末

        'ヘルプファイルの格納場所
        Private Const HELP_NAMESPACE As String = "AdminToolHelp.chm"

        'デフォルトフォント（InitFontで使用）
        Private Shared defaultFont As System.Drawing.Font

        '静的コンストラクタ
        '初回使用時に一度だけ実行される
        Shared Sub New()
            ' The shared constructor runs once before the first use of any shared member and
            ' stores Control.DefaultFont in defaultFont; InitFont does nothing while that field is
            ' Nothing, so this capture is what lets font resetting work at all.
            Dim strNameSpace As String = ""

            'ヘルプファイルの設置フォルダを実行ファイル配下の"help"に限定
            '言語/リージョン別にフォルダを分けない
            Dim appRaw As Assembly = System.Reflection.Assembly.GetExecutingAssembly
            Dim strAssemblyPath As String

            strAssemblyPath = System.Windows.Forms.Application.StartupPath

            strNameSpace &= System.IO.Path.DirectorySeparatorChar & HELP_NAMESPACE

            'デフォルトフォントを取得しておく
            defaultFont = Control.DefaultFont

        End Sub

        ''' <summary>
        ''' Formの書式設定
        ''' </summary>
        ''' <param name="frm">対象となるForm</param>
        ''' <remarks>リソース設定を行う場合、ControlのTagプロパティに設定を行えば
        ''' 発動する。</remarks>
        Public Shared Overloads Sub SetCommonFormStyle(ByVal frm As System.Windows.Forms.Form, _
                         Optional ByVal objToolTip As System.Windows.Forms.ToolTip = Nothing)
            ' The style steps come first: setFormStyle1 adjusts the window, help, culture and
            ' fonts, then setTextBoxStyle hooks events on every control at any depth of the form.
            setFormStyle1(frm)  '個別処理を呼ぶ
            setTextBoxStyle(frm.Controls) 'TextBoxに対する共通処理
            ' Nothing is cast to MainMenu so overload resolution binds to the SetResource overload
            ' whose last parameter is a menu; no menu is actually passed.
            CResourceUtility.SetResource(frm, objToolTip, CType(Nothing, System.Windows.Forms.MainMenu))
        End Sub

        ''' <summary>
        ''' Formの書式設定
        ''' </summary>
        ''' <param name="frm">対象となるForm</param>
        ''' <remarks>リソース設定を行う場合、ControlのTagプロパティに設定を行えば
        ''' 発動する。</remarks>
        Public Shared Overloads Sub SetCommonFormStyle(ByVal frm As System.Windows.Forms.Form, _
                        ByVal objToolTip As System.Windows.Forms.ToolTip, _
                            ByVal ParamArray notToolTipControls() As System.Windows.Forms.Control)
            setFormStyle1(frm)  '個別処理を呼ぶ
            setTextBoxStyle(frm.Controls) 'TextBoxに対する共通処理
            ' Same style steps as the first overload; the listed controls are passed through to
            ' SetResource unchanged together with the tooltip.
            CResourceUtility.SetResource(frm, objToolTip, notToolTipControls)
        End Sub


        ''' <summary>
        ''' Formの書式設定
        ''' </summary>
        ''' <param name="frm">対象となるForm</param>
        ''' <remarks>リソース設定を行う場合、ControlのTagプロパティに設定を黄って
        ''' 発動する。</remarks>
        ''' <param name="targetName">資源の親階層</param>
        Public Shared Overloads Sub SetCommonFormStyle(ByVal frm As System.Windows.Forms.Form, _
            ByVal targetName As String, _
                ByVal objToolTip As System.Windows.Forms.ToolTip)
            setFormStyle1(frm)  '個別処理を呼ぶ
            setTextBoxStyle(frm.Controls) 'TextBoxに対する共通処理
            ' targetName is handed to SetResource as its second argument, selecting the overload
            ' that takes a name string.
            CResourceUtility.SetResource(frm, targetName, objToolTip, CType(Nothing, System.Windows.Forms.MainMenu))
        End Sub
        ''' <summary>
        ''' Formの書式設定
        ''' </summary>
        ''' <param name="frm">対象となるForm</param>
        ''' <remarks>リソース設定を行う場合、ControlのTagプロパティに設定を行えば
        ''' 発動する。</remarks>
        Public Shared Overloads Sub SetCommonFormStyle(ByVal frm As System.Windows.Forms.Form, _
        ByVal targetControl As System.Windows.Forms.Control, _
        ByVal objToolTip As System.Windows.Forms.ToolTip)
            setFormStyle1(frm)  '個別処理を呼ぶ
            setTextBoxStyle(frm.Controls) 'TextBoxに対する共通処理
            ' Here the second argument is a Control instead of a name, so a different SetResource
            ' overload receives it.
            CResourceUtility.SetResource(frm, targetControl, objToolTip, CType(Nothing, System.Windows.Forms.MainMenu))
        End Sub
        ''' <summary>
        ''' 子パネルに配置するコントロールにリソースを設定
        ''' </summary>
        ''' <param name="targetPanel">対象となるパネル</param>
        ''' <param name="rootNameSpace">こどもとなるパネル</param>
        ''' <remarks></remarks>
        Public Shared Sub SetChildPanelControlResource(ByVal targetPanel As System.Windows.Forms.Control, _
                                                  ByVal rootNameSpace As String)
            ' Only the panel's Controls collection is passed, with rootNameSpace and no tooltip;
            ' unlike SetCommonFormStyle, no window, culture, font or event steps run.
            CResourceUtility.SetResource(rootNameSpace, targetPanel.Controls, Nothing)
        End Sub


        ''' <summary>
        ''' Formの書式設定１
        ''' </summary>
        ''' <param name="frm">対象となるForm</param>
        ''' <remarks>リソース設定を同時に行う場合、ControlのTagプロパティに設定を黄って
        ''' 発動する。</remarks>
        Private Shared Sub setFormStyle1(ByVal frm As System.Windows.Forms.Form)
            '子画面の場合、Mainに対する設定を行わない
            If frm.IsMdiChild = False Then
                ' Top-level forms lose the maximize and minimize buttons but keep the control box,
                ' so the close button remains; MDI children are left as they are.
                frm.MaximizeBox = False
                frm.MinimizeBox = False
                frm.ControlBox = True
            End If

            'HelpProviderを取得可能か判定する
            Try
                ' The provider is located by a property literally named HelpProvider1; a form
                ' without such a public property skips this block and gets no help file or
                ' navigator.
                Dim pInfo As PropertyInfo = frm.GetType().GetProperty("HelpProvider1")
                If pInfo Is Nothing = False Then
                    'ヘルププロバーイダの設定を行う
                    Dim hp As HelpProvider

                    '別プロジェクトに対するヘルプファイルを取得するのには以下を行う
                    'Ex. test.chm::/xxxx/yyyy.htm
                    hp = pInfo.GetValue(frm, Nothing)
                    ' The help file path is CConst.HELP_FOLDER, a backslash and the fixed help
                    ' file name; the navigator is set to Topic for the form so a later lookup
                    ' treats its keyword as a topic.
                    hp.HelpNamespace = CConst.HELP_FOLDER & "\" & HELP_NAMESPACE
                    hp.SetHelpNavigator(frm, HelpNavigator.Topic)
                End If

            Catch ex As Exception
                '万が一ヘルププロバイダの設定でエラーがあった場合は、
                '何も行わない
            End Try

            ' InitCulture may switch the application UI culture to English when no culture folder
            ' is found; InitFont then rebuilds the font of every control in the form recursively.
            InitCulture(frm)
            InitFont(frm.Controls)
        End Sub


        ''' <summary>
        ''' ContexMenuStripのリソースの設定
        ''' </summary>
        ''' <param name="nameSpaceString"></param>
        ''' <param name="objContextMenuStrip"></param>
        ''' <remarks></remarks>
        Public Shared Sub SetResourceContextMenuStrip(ByVal nameSpaceString As String, _
                                                      ByVal objContextMenuStrip As ContextMenuStrip)

            Dim strFullTargetName As String = ""

            Dim objToolStripItemCollection As ToolStripItemCollection
            Dim objItem As ToolStripItem


            objToolStripItemCollection = objContextMenuStrip.Items

            For Each objItem In objToolStripItemCollection
                '項目単位のリソース設定
                strFullTargetName = nameSpaceString & "." & GetToolStripName(objItem)
                ' Each item's text is replaced by the resource whose key is the namespace, a dot
                ' and the item name, e.g. "Menu" and item "mnuCopy" read "Menu.mnuCopy"; only
                ' items directly in Items are visited, not their drop-down children.
                objItem.Text = CResourceUtility.GetResource(strFullTargetName)

            Next
        End Sub

        ''' <summary>
        ''' ContextMenuStripに含まれるToolStripItemのコントロール名を返す
        ''' </summary>
        ''' <param name="objItem"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Shared Function GetToolStripName(ByVal objItem As ToolStripItem) As String
            ' The item's Name is the key suffix, so renaming an item in the designer changes which
            ' resource it reads.
            Return objItem.Name
        End Function

        ''' <summary>
        ''' Formの書式設定
        ''' </summary>
        ''' <param name="ctrls">対象となるControl</param>
        ''' <remarks></remarks>
        Private Shared Sub setTextBoxStyle(ByVal ctrls As Control.ControlCollection)
            ' Stops the recursion below when a collection is absent.
            If ctrls Is Nothing Then
                Return
            End If

            ' For each control the single-control overload hooks TextBox focus, then the call
            ' recurses into that control's children, so TextBoxes and LinkLabels inside panels or
            ' group boxes are covered at any depth.
            For Each ctl As Control In ctrls
                '再帰呼出しでテキストボックス設定を行う
                setTextBoxStyle(ctl)
                setTextBoxStyle(ctl.Controls)

                'ヘルプリンクの場合は、ヘルプ表示をするようにイベント設定
                If TypeOf (ctl) Is LinkLabel Then
                    ' Every LinkLabel found gets the help click handler, not only ones meant as
                    ' help links.
                    setHelpLinkLabelEvent(ctl)
                End If
            Next
        End Sub

        ''' <summary>
        ''' テキストボックス属性の共通設定
        ''' </summary>
        ''' <param name="_Control">対象となるControl</param>
        ''' <remarks></remarks>
        Private Shared Sub setTextBoxStyle(ByVal _Control As Control)
            If _Control Is Nothing Then
                Return
            End If
            'フォーカスが当たればSelectAllを行うコントロールの場合イベント設定
            If TypeOf (_Control) Is TextBox Then
                ' No RemoveHandler precedes this, unlike the LinkLabel hook, so each styling pass
                ' over the same form adds another GotFocus handler; every TextBox, whatever its
                ' name, selects all its text on focus.
                AddHandler CType(_Control, TextBox).GotFocus, AddressOf txtPassword_GotFocus
            End If
        End Sub

        ''' <summary>
        ''' ヘルプリンクのイベント設定
        ''' </summary>
        ''' <param name="o">対象となるLinkLabel</param>
        ''' <remarks></remarks>
        Private Shared Sub setHelpLinkLabelEvent(ByVal o As LinkLabel)
            'ヘルプリンクの場合は、ヘルプ表示をするようにイベント設定
            RemoveHandler o.LinkClicked, AddressOf HelpLinkClicked
            ' Removing before adding keeps a single HelpLinkClicked subscription even when a form
            ' is styled more than once.
            AddHandler o.LinkClicked, AddressOf HelpLinkClicked
        End Sub

        ''' <summary>
        ''' フォーカスが当たればSelectAllを行うコントロールのイベント定義
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Shared Sub txtPassword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The cast to TextBox holds because setTextBoxStyle attaches this handler only to
            ' TextBoxes.
            CType(sender, TextBox).SelectAll()
        End Sub


        ''' <summary>
        ''' 子フォームの位置を決定する
        ''' </summary>
        ''' <param name="parent">親となるForm</param>
        ''' <param name="child">子供となるForm</param>
        ''' <remarks></remarks>
        Public Shared Sub SetChildFormPosition(ByVal parent As Form, ByVal child As Form)
            ' MDI children are placed by their MDI parent, so their position is not touched.
            If child.IsMdiChild = True Then
                Exit Sub
            End If

            'ウインドウの枠が固定されないフォームの場合は、
            'Windowsの標準のままにしておく
            If child.FormBorderStyle <> FormBorderStyle.Fixed3D AndAlso _
                child.FormBorderStyle <> FormBorderStyle.FixedDialog AndAlso _
                    child.FormBorderStyle <> FormBorderStyle.FixedSingle Then
                ' Sizable or borderless children keep the Windows default start position; only the
                ' three fixed border styles are positioned here.
                Exit Sub
            End If

            '子フォームのサイズが親のフォームのサイズより小さい場合のみ
            If child.Width < parent.Width _
                AndAlso child.Height < parent.Height Then
                ' Centering is chosen only when the child is strictly smaller in both width and
                ' height, e.g. a 400x300 child over an 800x600 parent is centered, while a 400x600
                ' child falls to the branch below.
                child.StartPosition = FormStartPosition.CenterParent
            Else
                Dim s As Size
                s = child.Size

                child.StartPosition = FormStartPosition.Manual
                ' StartPosition must be Manual for Location to apply; the child opens 5 pixels
                ' right of and 16 pixels below the parent's top-left corner, e.g. a parent at
                ' (100, 50) puts the child at (105, 66).
                child.Location = New Point(parent.Left + 5, parent.Top + 16)
            End If

        End Sub

        ''' <summary>
        ''' ListViewの状態をDisabledと同じにする
        ''' </summary>
        ''' <param name="target">対象となるコントロール</param>
        ''' <remarks></remarks>
        Public Shared Sub SetListViewToDisable(ByVal target As ListView, ByVal enabled As Boolean)
            ' Only the background color changes: Window when enabled is True, the greyed Control
            ' color otherwise; the list itself stays enabled and selectable.
            If enabled = True Then
                target.BackColor = SystemColors.Window
            Else
                target.BackColor = SystemColors.Control
            End If
        End Sub

        ''' <summary>
        ''' Sets up a template list: details view, full-row multi-select, clickable headers and one column
        ''' per column define of control.
        ''' </summary>
        Public Shared Sub InitTemplateListView(ByVal target As ListView, ByVal control As v2.Library.GUI.ListViewLibrary.CListViewControl)
            target.View = View.Details
            target.FullRowSelect = True
            target.MultiSelect = True
            target.HideSelection = False
            target.HeaderStyle = ColumnHeaderStyle.Clickable
            ' Existing columns are removed first so calling this again does not duplicate headers.
            target.Columns.Clear()
            For Each columnDefine As v2.Library.GUI.ListViewLibrary.CListViewColumnDefine In control.ListViewColumnDefineCollection
                ' Columns appear in the order of ListViewColumnDefineCollection, each with its
                ' define's title, width and alignment.
                target.Columns.Add(columnDefine.Title, columnDefine.Width, columnDefine.TextAlign)
            Next
        End Sub

        ''' <summary>
        ''' The list indices that the selected rows keep in their Tags, in ascending order, so a
        ''' sorted view still names the right entries.
        ''' </summary>
        Public Shared Function GetSelectedTagIndices(ByVal target As ListView) As System.Collections.Generic.List(Of Integer)
            Dim indexList As New System.Collections.Generic.List(Of Integer)
            For Each selItem As ListViewItem In target.SelectedItems
                ' Each selected row's Tag is converted with CInt, so rows must be filled with a
                ' numeric index in Tag for the result to name list entries.
                indexList.Add(CInt(selItem.Tag))
            Next
            ' Sorting makes the result independent of the view's display order, e.g. selected rows
            ' tagged 7, 2 and 5 give 2, 5, 7; duplicates are kept.
            indexList.Sort()
            Return indexList
        End Function

        ''' <summary>
        ''' ヘルプ用リンクをクリックした場合に発生
        ''' </summary>
        ''' <param name="sender">発信オブジェクト</param>
        ''' <param name="e">イベント引数</param>
        ''' <remarks></remarks>
        Private Shared Sub HelpLinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)
            ' The owning form is searched at most three levels up: the link's parent, grandparent
            ' or great-grandparent. For example, Form > GroupBox > Panel > LinkLabel finds the
            ' form, but one more container in between, or a link with no parent, leaves frm as
            ' Nothing.
            Dim helpLinkLabel As Control = CType(sender, Control)
            Dim frm As Form = Nothing

            'Formの親が、Formの場合
            If TypeOf helpLinkLabel.Parent Is Form Then
                frm = CType(helpLinkLabel.Parent, Form)
            ElseIf TypeOf helpLinkLabel.Parent Is Control Then
                '再帰的に検索をする。
                '一部フォームであらわされていないものを誘導する。
                '怪しい実装なので、場合分けしている

                helpLinkLabel = helpLinkLabel.Parent
                If TypeOf helpLinkLabel.Parent Is Form Then
                    frm = CType(helpLinkLabel.Parent, Form)
                ElseIf TypeOf helpLinkLabel.Parent Is Control Then
                    helpLinkLabel = helpLinkLabel.Parent
                    If TypeOf helpLinkLabel.Parent Is Form Then
                        frm = CType(helpLinkLabel.Parent, Form)
                    ElseIf TypeOf helpLinkLabel.Parent Is Control Then
                        helpLinkLabel = helpLinkLabel.Parent
                    End If
                End If
            End If


            'HelpProviderを取得可能か判定する
            If frm Is Nothing Then
                ' No form found means no help is shown for the click.
                Exit Sub
            End If

            ' Same reflection lookup as setFormStyle1; a form without HelpProvider1 does nothing
            ' when a help link is clicked.
            Dim pInfo As PropertyInfo = frm.GetType().GetProperty("HelpProvider1")
            If pInfo Is Nothing = False Then
                'ヘルププロバーイダの設定を行う
                Dim hp As HelpProvider

                '別プロジェクトに対するヘルプファイルを取得するのには以下を行う
                'Ex. test.chm::/xxxx/yyyy.htm
                hp = pInfo.GetValue(frm, Nothing)
                hp.HelpNamespace = CConst.HELP_FOLDER & "\" & HELP_NAMESPACE
                If hp Is Nothing = False Then
                    ' DoShowHelp opens help only when a keyword has been set for this form on the
                    ' provider.
                    DoShowHelp(frm, hp)
                End If


            End If
        End Sub

        ''' <summary>
        ''' HelpProviderに基づき、Helpを表示する
        ''' </summary>
        ''' <param name="objFrm"></param>
        ''' <param name="objHelpProvider"></param>
        ''' <remarks></remarks>
        Public Shared Sub DoShowHelp(ByVal objFrm As Form, ByVal objHelpProvider As HelpProvider)
            Dim HelpKeyword As String

            'Help表示
            Try
                ' VB string comparison treats Nothing as empty, so a keyword that was never set
                ' and an empty keyword both skip ShowHelp below.
                HelpKeyword = objHelpProvider.GetHelpKeyword(objFrm)

                'HelpNavigator.Topic
                objHelpProvider.SetHelpNavigator(objFrm, HelpNavigator.Topic)
                If HelpKeyword <> "" Then
                    ' The navigator was forced to Topic just before, so the keyword is opened as a
                    ' topic inside the provider's HelpNamespace file.
                    Help.ShowHelp(objFrm, objHelpProvider.HelpNamespace, objHelpProvider.GetHelpNavigator(objFrm), objHelpProvider.GetHelpKeyword(objFrm))
                End If

            Catch ex As Exception
                'Helpファイルが存在しない場合発生する
                '何も行わない

            End Try
        End Sub


        ''' <summary>
        ''' 1階層下にある項目に対  して　末尾に必須マークをつける
        ''' </summary>
        ''' <param name="targetLabel">対象となるコントロール郡</param>
        ''' <remarks></remarks>
        Public Shared Sub AddNECESSARY_MARK(ByVal targetLabel As Label)
            Dim strCaptionText As String = targetLabel.Text
            ' Null and empty captions are left unchanged.
            If strCaptionText Is Nothing Then
                Exit Sub
            End If
            If "".Equals(strCaptionText) Then
                Exit Sub
            End If
            '既にマークが設定済みか判断する
            If strCaptionText.IndexOf(NECESSARY_MARK) > 0 Then
                Exit Sub
            End If

            If strCaptionText.EndsWith(FIELD_END_MARK) Then
                ' A trailing colon is moved behind the mark: "Name:" becomes "Name*:", while
                ' "Name" becomes "Name*".
                strCaptionText = strCaptionText.Substring(0, strCaptionText.Length - 1)
                strCaptionText &= NECESSARY_MARK
                strCaptionText &= FIELD_END_MARK
            Else
                strCaptionText &= NECESSARY_MARK
            End If

            targetLabel.Text = strCaptionText
        End Sub

        ''' <summary>
        ''' 必須項目でない抜き出し項目に対してマークをつける
        ''' </summary>
        ''' <remarks></remarks>
        Public Shared Sub AddColonMark(ByVal ParamArray targetControls() As Control)
            Dim strCaptionText As String
            ' A ParamArray called with no arguments yields an empty array, not Nothing, and the
            ' loop below simply does not run.
            If targetControls Is Nothing Then
                Exit Sub
            End If
            For i As Integer = 0 To targetControls.Length - 1
                ' LinkLabel derives from Label, so links passed here do get a colon, unlike in the
                ' collection overload.
                If TypeOf (targetControls(i)) Is Label Then
                    strCaptionText = targetControls(i).Text
                    ' The colon is added only when missing: "Name" becomes "Name:", "Name:" stays
                    ' the same.
                    If strCaptionText.EndsWith(FIELD_END_MARK) = False Then
                        targetControls(i).Text = strCaptionText & FIELD_END_MARK
                    End If
                End If


            Next
        End Sub

        ''' <summary>
        ''' Labelに対してコロンをつける
        ''' <remarks>末端にあるコントロールを対象とする</remarks>
        ''' </summary>
        ''' <param name="_controls">対象となるコントロールコレクション</param>
        ''' <param name="excludeControls">除外するコントロール</param>
        ''' <remarks></remarks>
        Public Shared Sub AddColonMark(ByVal _controls As Control.ControlCollection, ByVal ParamArray excludeControls() As Control)
            Dim strCaptionText As String

            If _controls Is Nothing Then
                Exit Sub
            End If

            '除外項目を先に取得しておく
            Dim exclude As New ArrayList
            ' Exclusions are compared by Name, so any control in the tree that shares a name with
            ' an excluded control is skipped too.
            If excludeControls Is Nothing = False Then
                For i As Integer = 0 To excludeControls.Length - 1
                    exclude.Add(excludeControls(i).Name)
                Next
            End If

            For Each ctrl As Control In _controls
                If exclude.Contains(ctrl.Name) = False Then
                    ' LinkLabels and labels whose name ends in _NO in any letter case, e.g.
                    ' lblCode_no, get no colon.
                    If TypeOf (ctrl) Is Label AndAlso TypeOf (ctrl) Is LinkLabel = False AndAlso ctrl.Name.ToUpper.EndsWith("_NO") = False Then
                        strCaptionText = ctrl.Text
                        If strCaptionText.EndsWith(FIELD_END_MARK) = False Then
                            ctrl.Text = strCaptionText & FIELD_END_MARK
                        End If
                    End If
                End If
                ' Recursion runs for every control, excluded or not, so labels inside an excluded
                ' container still receive colons unless they are excluded themselves.
                AddColonMark(ctrl.Controls, excludeControls)
            Next
        End Sub

        ''' <summary>
        ''' ロケール設定
        ''' </summary>
        ''' <param name="target">対象となるForm</param>
        ''' <remarks></remarks>
        Public Shared Sub InitCulture(ByVal target As Form)
            ' Starts from the culture installed with the operating system, not the current thread
            ' culture.
            Dim ci As CultureInfo = My.Computer.Info.InstalledUICulture

            '現在のカルチャに合わせて読み込むリソースを変更
            Do
                ' Checks for a folder named after the culture beside the executable, e.g. with
                ' ja-JP it checks StartupPath\ja-JP first.
                Dim res As String = System.IO.Path.Combine(Application.StartupPath, ci.Name)
                If System.IO.Directory.Exists(res) Then
                    Exit Do
                Else
                    ' Climbs to parent cultures until one has a folder; when the next parent would
                    ' be the invariant culture, the application switches to "en". For example,
                    ' ja-JP with no folders: ja-JP fails, ja fails, then "en" is applied. When a
                    ' folder is found, the culture is left unchanged.
                    If ci.Parent.Name.Equals("") Then
                        My.Application.ChangeUICulture("en")
                        Exit Do
                    Else
                        ci = ci.Parent
                    End If
                End If
            Loop


        End Sub

        ''' <summary>
        ''' ControlにDefaultFondを適応する
        ''' </summary>
        ''' <param name="targetList">適応対象のコレクション</param>
        ''' <remarks></remarks>
        Public Shared Sub InitFont(ByVal targetList As Control.ControlCollection)
            If targetList Is Nothing Then
                Exit Sub
            End If
            ' Nothing happens until the shared constructor has captured defaultFont.
            If defaultFont Is Nothing Then
                Exit Sub
            End If

            Dim defaultStyle As System.Drawing.FontStyle
            For Each ctrl As Control In targetList
                ' Each control keeps its own style, such as bold or italic, but takes the family
                ' and size of the default font, e.g. a bold 12pt label becomes bold in the default
                ' family and size.
                defaultStyle = ctrl.Font.Style
                ctrl.Font = New System.Drawing.Font(defaultFont, defaultStyle)
                ' Recursion rebuilds fonts for the children of every container as well, creating a
                ' new Font per control.
                InitFont(ctrl.Controls)
            Next
        End Sub
    End Class
End Namespace
