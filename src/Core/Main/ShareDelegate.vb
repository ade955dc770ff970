' Declares the delegate types for progress reporting, device login results, step results, cancel
' notification, timeout notification and checking whether an action was cancelled. Other classes
' use them as event and callback signatures, and any method whose signature matches can be
' assigned.
Option Strict On

Imports DRADEVIO.bt.psa.v2.Data
Imports DRADEVIO.bt.psa.v2.DataObject

Namespace Core.Main
''' <summary>
''' プログレスバー関連のデリゲート
''' </summary>
''' <remarks>
''' CMainOshiokiで定義している同名のデリゲートと情報が重複するが
''' どちらかのデリゲートならば、シグネチャさえ合っていれば代入出来る為、
''' 各々単独のデリゲート定義が無くとも良いが判りやすい様に
''' 定義している
''' </remarks>
Public Delegate Sub InitProgressEvent(ByVal nDeviceCount As Integer, ByVal nSequenceCount As Integer)
Public Delegate Sub NextDeviceEvent()
Public Delegate Sub NextSequenceEvent(ByVal sMessage As String)
Public Delegate Sub NextStepEvent(ByVal sMessage As String)
''' <summary>
''' The percentage is an Integer here, whereas the progress event of IComExecutable passes a Double.
''' </summary>
Public Delegate Sub SetProgressByPercentEvent(ByVal nPercent As Integer)
Public Delegate Sub MaxStepChanged(ByVal nStepCount As Integer)
Public Delegate Sub ProgressStart()
Public Delegate Sub DeviceLogin(ByVal number As Integer, ByVal ipAddress As String, ByVal result1 As DataTable)
Public Delegate Sub SetSequenceLoopCountEvent(ByVal nCount As Integer)
Public Delegate Sub EndStepEvent(ByVal hshTable As System.Collections.Hashtable)

''' <summary>
''' PluginActionDisplayとPluginActionBase(別PJ)で
''' 同一処理をさせる際に処理内で状態確認をしたい部分が有ります。
''' その際に「Actionデータがキャンセルされたか?」確認しているのですが
''' この確認用のデリゲートを参照型として確保して各々のスレッドで使えるようにする
''' デリゲートです。
''' </summary>
Public Delegate Function SearchWord(ByVal sSearchWord As String) As Boolean

''' <summary>
''' 処理のキャンセルボタンが押された事を知らせるイベント
''' </summary>
Public Delegate Sub NotifyCancelDelegate()

''' <summary>
''' デバイスの処理タイムアウト検知を通知するイベント
''' </summary>
Public Delegate Sub TimeOutDelegate()

''' <summary>
''' PluginActionBase側のイベント通知関連
''' </summary>
Public Delegate Sub CommonDelegate(ByVal _Source As Object, ByVal sMessage As String)
''' <summary>
''' The two end-of-step delegates differ only in the result they pass: a single DataRow or a whole
''' DataTable.
''' </summary>
Public Delegate Sub EndStepRow(ByVal sResultData As System.Data.DataRow)
Public Delegate Sub EndStep(ByVal sResultData As System.Data.DataTable)

End Namespace
