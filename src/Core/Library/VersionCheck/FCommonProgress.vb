Namespace Core.Library.VersionCheck
''' <summary>
''' A dialog that runs ComExecutable.Execute on its own thread and animates a progress bar until the
''' task reports that it has ended.
''' </summary>
Public Class FCommonProgress

	Private Delegate Sub OnCloseEventDelegate()

#Region " プロパティ "

	''' <summary>
	''' Must be assigned before the form loads. If it is Nothing, no worker thread or progress timer
	''' is created, and this form never closes itself.
	''' </summary>
	Public ComExecutable As IComExecutable
	Private myThread As System.Threading.Thread
#End Region

#Region " 定数定義 "

	Private Const TIMER_INTERVAL As Integer = 100
	Private Const PROGRESS_VALUE As Integer = 10

#End Region

#Region " インスタンス変数定義 "

	''' <summary>
	''' Set only through the TaskEnd event. The progress timer reads it to decide when to close.
	''' </summary>
	Private myTaskEnd As Boolean = False
	Private m_ProgressTimer As System.Threading.Timer
	Private m_StartTimer As System.Threading.Timer
	''' <summary>
	''' With PROGRESS_VALUE 10, the Maximum becomes 30 × 10 × 10 = 3000. At 10 per 100 ms tick, a
	''' full bar takes 300 ticks, or 30 seconds, unless it is held back by m_NextProgressValue.
	''' </summary>
	Private m_ProcessingTime As Integer = 30
	Private m_NextProgressValue As Integer
	Private myClosing As Boolean = False


#End Region

#Region " イベントプロシージャ "

	Private Sub FCommonProgress_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

		'キー押下イベント
		If e.Alt Then
			' Alt+F4 is marked handled. Together with ControlBox being False, this keeps the user
			' from closing the dialog while the task runs.
			If e.KeyCode = Keys.F4 Then
				e.Handled = True            '他のコントロールに処理をわたさない
			End If
		End If
	End Sub

#End Region

#Region " メソッド及び関数 "

	Public Sub SetStatusString(ByVal _text As String)
		Me.lblDescription.Text = _text
	End Sub
	Private Sub FCommonProgress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		CFormUtility.SetCommonFormStyle(Me, Nothing)
		Me.ControlBox = False

		Me.myTaskEnd = False

		Me.ProgressBar1.Maximum = m_ProcessingTime * PROGRESS_VALUE * PROGRESS_VALUE

		' The timer fires at once on a thread-pool thread. startByTimer stops the timer first, so
		' the task starts only once despite the 500 ms period.
		m_StartTimer = New System.Threading.Timer(AddressOf startByTimer, Nothing, 0, 500)
	End Sub

	Private Sub startByTimer(ByVal sender As Object)
		m_StartTimer.Change(-1, -1)
		If Me.ComExecutable IsNot Nothing Then
			ComExecutable.Parent = Me
			' The handlers are attached before the thread starts, so events raised early in
			' Execute are not missed.
			AddHandler ComExecutable.NextProgress, AddressOf OnNextProgress
			AddHandler ComExecutable.PauseProgress, AddressOf OnPauseProgress
			AddHandler ComExecutable.TaskEnd, AddressOf TaskEnd
			myThread = New System.Threading.Thread(AddressOf ComExecutable.Execute)
			myThread.Start()
			' The first progress tick comes after 300 ms, then one every TIMER_INTERVAL (100 ms).
			m_ProgressTimer = New System.Threading.Timer(AddressOf progressByTimer, Nothing, 300, TIMER_INTERVAL)
		End If

	End Sub

	''' <summary>
	''' True resumes ticking immediately. False stops the timer until it is called again with True.
	''' </summary>
	Private Sub OnPauseProgress(ByVal onOff As Boolean)
		If onOff Then
			m_ProgressTimer.Change(0, TIMER_INTERVAL)
		Else
			m_ProgressTimer.Change(-1, -1)
		End If
	End Sub

	Private Sub progressByTimer(ByVal sender As Object)
		' Timer callbacks arrive on pool threads, so the call is re-posted to the UI thread. An
		' InvalidOperationException from BeginInvoke (for example, when there is no window handle)
		' is ignored and the tick is lost.
		If Me.InvokeRequired Then
			Try
				Me.BeginInvoke(New System.Threading.TimerCallback(AddressOf progressByTimer), sender)
			Catch ex As InvalidOperationException
			End Try
			Return
		End If
		If Me.myClosing OrElse Me.IsDisposed Then Return
		' This is the normal end: the worker has finished and TaskEnd was raised, or no thread was
		' ever started. myClosing makes sure the close sequence runs only once.
		If Me.myThread Is Nothing OrElse (Not Me.myThread.IsAlive AndAlso Me.myTaskEnd) Then
			Me.myClosing = True
			m_ProgressTimer.Change(-1, -1)
			' If more than 10% of the bar is left, it is filled in about 100 steps, 20 ms apart,
			' stopping before Maximum. Example: Maximum 3000 and Value 1200 give a remainder of
			' 1800, which exceeds 300, so each step adds 18.
			Dim remainder As Integer = Me.ProgressBar1.Maximum - Me.ProgressBar1.Value
			If remainder > Me.ProgressBar1.Maximum * 0.1 Then
				Dim sp As Double = remainder / 100
				For i As Integer = 0 To TIMER_INTERVAL
					System.Threading.Thread.Sleep(20)
					If (Me.ProgressBar1.Value + CInt(sp)) >= Me.ProgressBar1.Maximum Then
						Exit For
					End If
					Me.ProgressBar1.Value += CInt(sp)
				Next
			End If

			Try
				' Both this close path and the fallback in the Catch return DialogResult.Yes.
				Me.Invoke(New OnCloseEventDelegate(AddressOf InvokeClose))
			Catch ex As Exception
				Me.DialogResult = DialogResult.Yes
				Me.Close()
			Finally
			End Try
		ElseIf Me.myTaskEnd Then
			' TaskEnd was raised while the thread is still alive. The thread is aborted and the
			' form closes without the fill animation.
			Me.myClosing = True
			m_ProgressTimer.Change(-1, -1)
			If Me.myThread IsNot Nothing Then
				Try
					Me.myThread.Abort()
					Me.myThread = Nothing
				Catch e As Exception
				End Try
			End If
			Try
				Me.Invoke(New OnCloseEventDelegate(AddressOf InvokeClose))
			Catch ex As Exception
				Me.DialogResult = DialogResult.Yes
				Me.Close()
			Finally
			End Try
		Else
			' Progress advances 10 per tick, but never past the target set by OnNextProgress. The
			' bar therefore stalls until the task reports further progress.
			If Me.ProgressBar1.Value < Me.ProgressBar1.Maximum AndAlso Me.ProgressBar1.Value < Me.m_NextProgressValue Then
				Me.ProgressBar1.Value += PROGRESS_VALUE
			End If
		End If
	End Sub

	Private Sub InvokeClose()
		Me.DialogResult = DialogResult.Yes
		Me.Close()
	End Sub
	Private Sub FCommonProgress_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
		If m_ProgressTimer IsNot Nothing Then
			m_ProgressTimer.Dispose()
		End If
		If m_StartTimer IsNot Nothing Then
			m_StartTimer.Dispose()
		End If
	End Sub
	Private Sub OnNextProgress(ByVal percent As Double)
		' Converts a percentage into bar units. For example, 40% of a Maximum of 3000 gives 1200.
		Me.m_NextProgressValue = CInt(Me.ProgressBar1.Maximum * percent / 100)
	End Sub
	Private Sub TaskEnd()
		myTaskEnd = True
	End Sub

#End Region

End Class
End Namespace
