' Detects user inactivity by pairing a message filter with a timer. PreFilterMessage sets a shared
' flag whenever a message code from myEventFilter passes through. Every ten seconds the timer tick
' either clears the idle count, if the flag was set, or adds ten to it. Once the count reaches the
' limit, the tick stops the timer and invokes the callback once. Start clears the flag and count
' and begins ticking, ResetTimeout zeroes the count and replaces the limit, and StopMonitor halts
' ticking. All of them lock on the instance around the shared fields.
Option Explicit On 
Option Strict On

Imports DRADEVIO.bt.psa.v4.Core.Library
Namespace Core.Main
''' <summary>
''' タイムアウト監視クラス
''' </summary>
''' <remarks></remarks>
Public Class CTimeOutWatcher
    Implements IMessageFilter

    Private WithEvents myTimer As Timer
    Private myIdleTime As Integer
    Private myTimeOutEvent As TimeOutDelegate
    Private bolOperation As Boolean = False
    ''' <summary>
    ''' In seconds: it is multiplied by 1000 for the timer's millisecond interval and added as-is to
    ''' myIdleTime, so myIdleTime and myTimeOut are both in seconds.
    ''' </summary>
    Private Const TIMER_INTERVAL As Integer = 10
    Private myTimeOut As Integer
    Private myEventFilter() As Integer = {&H100, &H101, &H102, &H200, &H201, &H202, &H203}
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="_TimeOut">タイムアウト時間（単位：秒）</param>
    ''' <param name="_TimeOutEvent">タイムアウト発生時処理</param>
    ''' <remarks></remarks>
    Sub New(ByVal _TimeOut As Integer, ByVal _TimeOutEvent As TimeOutDelegate)

        Me.myTimeOut = _TimeOut
        Me.myTimeOutEvent = _TimeOutEvent
        Me.myTimer = New Timer
        Me.myTimer.Interval = (TIMER_INTERVAL * 1000)

    End Sub
    ''' <summary>
    ''' キーおよびマウスイベントを監視する
    ''' </summary>
    ''' <param name="m">処理対象メッセージ</param>
    ''' <returns>常にFalseを返す</returns>
    ''' <remarks></remarks>
    Public Function PreFilterMessage(ByRef m As System.Windows.Forms.Message) As Boolean Implements System.Windows.Forms.IMessageFilter.PreFilterMessage
        Try
            SyncLock Me
                If Array.IndexOf(myEventFilter, m.Msg) > -1 Then
                    bolOperation = True
                End If
            End SyncLock
        Catch ex As Exception
            'デフォルト返却値に処理を委ねる
        Finally

        End Try

        ' The message always goes on to its normal handler, so the filter only observes traffic
        ' and never swallows input.
        Return False

    End Function
    ''' <summary>
    ''' タイマーをリセットする
    ''' </summary>
    ''' <param name="_TimeOut">タイムアウト設定値（単位：秒）</param>
    ''' <remarks></remarks>
    Public Sub ResetTimeout(ByVal _TimeOut As Integer)
        SyncLock Me
            Me.myIdleTime = 0
            Me.myTimeOut = _TimeOut
        End SyncLock
    End Sub
    ''' <summary>
    ''' タイムアウト監視を開始する
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Start()
        SyncLock Me
            bolOperation = False
            Me.myIdleTime = 0
            Me.myTimer.Start()
        End SyncLock
    End Sub
    ''' <summary>
    ''' タイムアウト監視を停止する
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub [StopMonitor]()
        SyncLock Me
            Me.myTimer.Stop()
        End SyncLock
    End Sub
    ''' <summary>
    ''' タイマーTickイベント
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント発生情報オブジェクト</param>
    ''' <remarks></remarks>
    Private Sub myTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles myTimer.Tick

        SyncLock Me
            If bolOperation = True Then
                Me.myIdleTime = 0
            Else
                ' With a limit of 25, three quiet ticks give 10, 20 and 30, so the callback fires
                ' on the third tick, about 30 seconds in.
                myIdleTime += TIMER_INTERVAL
                If Me.myIdleTime >= Me.myTimeOut Then
                    ' The timer stops before the callback runs, so a slow callback is not
                    ' re-entered by later ticks; only Start resumes watching.
                    Me.myTimer.Stop()
                    Me.myTimeOutEvent.Invoke()
                End If
            End If

            ' Cleared on every tick, so each interval is judged only by messages seen during that
            ' interval.
            bolOperation = False
        End SyncLock

    End Sub

End Class

End Namespace
