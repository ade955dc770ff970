' Shows a modal progress dialog while a routine supplied by the caller runs on a worker thread.
' setStartProc and SetInitializeProcessingTime must be called before the form loads, because Load
' reads both. Load starts the worker and a 100 ms timer, and each tick moves the bar forward until
' one of the flags shared with the worker decides the outcome. TaskEnd leads to DialogResult.Yes,
' an exception from the routine leads to Abort, and the Cancel button leads to Cancel.
Imports System.Threading
Imports DRADEVIO.bt.psa.v4.Core.Library


Namespace Core.CommonForm
'***********************************************
'* クラス    : CCommonPrgress
'* 機能      : 共通進捗画面
'* 機能説明  : 通信等検診進捗画面に使用できる
'*           :
'* 備考      :
'* 
'***********************************************
Public Class FCommonProgress

    Public Delegate Sub EventDelegate()
    ''' <summary>
    ''' Routine run on the worker thread; if it is left Nothing, no thread is started and the first
    ''' tick closes the form with Yes.
    ''' </summary>
    Dim startDelegate As EventDelegate

    Dim myThread As Thread
    Private Const TIMER_INTERVAL As Integer = 100
    Private Const PROGRESS_VALUE As Integer = 10

    Dim myTaskEnd As Boolean = False
    Dim myTaskFailed As Boolean = False

    ''' <summary>
    ''' Expected run time in seconds, used only to size the progress bar maximum at Load.
    ''' </summary>
    Dim m_ProcessingTime As Integer = 30

    Private Sub FCommonProgress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Altキーが押されている場合
        If e.Alt = True AndAlso e.KeyCode = Keys.F4 Then
            '既定の処理をキャンセル
            e.Handled = True
        End If
    End Sub
    Sub SetStatusString(ByVal _text As String)
        Me.lblDescription.Text = _text
    End Sub
    Private Sub FCommonProgress_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call CFormUtility.SetCommonFormStyle(Me)
        Me.ControlBox = False

        ' Each tick adds 10 every 100 ms, which is 100 per second, so with the default of 30 the
        ' maximum is 35 * 100 = 3500 and the bar fills after about 35 seconds.
        Me.ProgressBar1.Maximum = (m_ProcessingTime + 5) * PROGRESS_VALUE * PROGRESS_VALUE
        Me.Timer1.Interval = TIMER_INTERVAL
        Me.Timer1.Start()

        If Me.startDelegate IsNot Nothing Then
            myThread = New Thread(AddressOf executeStart)
            myThread.Start()
        End If


    End Sub
    Sub SetInitializeProcessingTime(ByVal value As Integer)
        m_ProcessingTime = value
    End Sub
    Sub setStartProc(ByVal _proc As EventDelegate)
        startDelegate = _proc
    End Sub
    Private Sub executeStart()
        Try
            startDelegate.Invoke()
        Catch ex As Exception
            myTaskFailed = True
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' AndAlso binds tighter than OrElse, so this branch runs when no worker exists, or when
        ' the worker has finished and TaskEnd has been called.
        If myThread Is Nothing OrElse myThread.IsAlive = False AndAlso myTaskEnd = True Then

            Me.DialogResult = Windows.Forms.DialogResult.Yes
            Me.Close()

        ElseIf myTaskEnd = True Then

            ' TaskEnd was called while the worker is still running, so the worker is aborted
            ' before the form closes.
            If myThread IsNot Nothing Then
                Try
                    myThread.Abort()
                Catch ex As Exception
                Finally
                    myThread = Nothing
                End Try
            End If

            Me.DialogResult = Windows.Forms.DialogResult.Yes
            Me.Close()

        ElseIf myTaskFailed = True Then

            Me.DialogResult = Windows.Forms.DialogResult.Abort
            Me.Close()

        ElseIf Me.ProgressBar1.Value < Me.ProgressBar1.Maximum Then
            Me.ProgressBar1.Value += PROGRESS_VALUE
        End If
    End Sub

    Public Sub TaskEnd()
        myTaskEnd = True
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

End Class

End Namespace
