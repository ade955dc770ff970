Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Library.FileImportLib.Data
Imports DRADEVIO.bt.psa.v2.Library.FileImportLib.Constant.Fixed

Namespace Core.Library.SharedLibIF
''' <summary>
''' コアアプリケーション ファイル処理共通関数クラス
''' </summary>
''' <remarks></remarks>
Public Class FileReader

	''' <summary>
	''' ファイル読み込み
	''' </summary>
	''' <param name="objParentForm">親フォーム</param>
	''' <param name="blnLdif">LDIFか</param>
	''' <param name="strFileName">対象ファイル名</param>
	''' <param name="strFileData">読み込みデータ</param>
	''' <param name="strFileLineData">読み込み行データ（改行区切り）</param>
	''' <param name="oResult">結果</param>
	''' <returns>成功可否</returns>
	''' <remarks></remarks>
	Public Shared Function Read(ByVal objParentForm As Form, _
	 ByVal blnLdif As Boolean, _
	 ByRef strFileName As String, _
	 ByRef strFileData As String, _
	 ByRef strFileLineData() As String, _
	 ByRef oResult As CResult) As Boolean
		' Every failure path sets oResult.Status and returns False: an IOException maps to
		' AccessMismatch and any other exception maps to UnknownError. On success, oResult is left
		' untouched.
		Try
			Using ofd As New OpenFileDialog
			' getFilter adds the LDIF-related filter entries only when blnLdif is True.
			ofd.Filter = getFilter(blnLdif)

			'ファイル選択
			If ofd.ShowDialog(objParentForm) = DialogResult.OK Then
				'ファイルフルパス取得
				strFileName = ofd.FileName

				' The whole file is read as one string using the system ANSI code page
				' (Encoding.Default). The wait cursor is shown only after the user has picked a
				' file.
				Dim oSr As New System.IO.StreamReader(strFileName, System.Text.Encoding.Default)
				Cursor.Current = Cursors.WaitCursor

				strFileData = oSr.ReadToEnd()
				oSr.Close()
				oSr = Nothing

				' strFileName and strFileData are ByRef, so they already hold the path and content
				' even when this returns False.
				If strFileName = "" Then
					oResult.Status = EStatus.UnSelected
					Return False
				ElseIf strFileData = "" Then
					oResult.Status = EStatus.BlankFile
					Return False
				End If

				'BINファイルか
				If Not strFileName.ToUpper.EndsWith(".BIN") Then
					' The file is opened a second time to split it into lines. ReadLine treats CR,
					' LF and CRLF as line ends, and none of them are kept in the text.
					Dim oSrl As New System.IO.StreamReader(strFileName, System.Text.Encoding.Default)
					strFileLineData = Nothing
					' The array grows by one element per line. The first line creates a
					' one-element array, so a three-line file ends with indices 0 to 2. This loop
					' is never reached for an empty file, because BlankFile has already returned.
					Do While oSrl.Peek >= 0
						If strFileLineData Is Nothing Then
							ReDim strFileLineData(0)
						Else
							ReDim Preserve strFileLineData(strFileLineData.GetUpperBound(0) + 1)
						End If
						strFileLineData(strFileLineData.GetUpperBound(0)) = oSrl.ReadLine
					Loop
					oSrl.Close()
					oSrl = Nothing
				End If

				Return True
			End If
			' Reached when the user cancels or closes the dialog without choosing a file.
			oResult.Status = EStatus.UnSelected
			Return False
			End Using
		Catch ioEx As System.IO.IOException
			oResult.Status = EStatus.AccessMismatch
			Return False
		Catch ex As Exception
			oResult.Status = EStatus.UnknownError
			Return False
		End Try
	End Function

	''' <summary>
	''' フィルター生成
	''' </summary>
	''' <param name="blnLdif">LDIFか</param>
	''' <returns>フィルター文字列</returns>
	''' <remarks></remarks>
	Private Shared Function getFilter(ByVal blnLdif As Boolean) As String
		' Each resource text is appended with a "|" separator, forming the display|pattern pairs
		' that OpenFileDialog expects. The order here is the order shown in the dialog. The first
		' entry is selected by default, because FilterIndex starts at 1.
		Dim strFilterAll As String

		strFilterAll = ""
		strFilterAll = strFilterAll & CResourceUtility.GetResourceMessage("Filter.all") '"すべてのファイル"

		strFilterAll = strFilterAll & "|" & CResourceUtility.GetResourceMessage("Filter.bin") '"バイナリファイル(*.bin)|*.bin"
		strFilterAll = strFilterAll & "|" & CResourceUtility.GetResourceMessage("Filter.txt") '"テキストファイル(*.txt)|*.txt"

		strFilterAll = strFilterAll & "|" & CResourceUtility.GetResourceMessage("Filter.csv") '"CSVファイル表(*.csv)|*.csv"

		If blnLdif Then
			strFilterAll = strFilterAll & "|" & CResourceUtility.GetResourceMessage("Filter.ldf") '"LDIFファイル(*.ldf)|*.ldf"
			strFilterAll = strFilterAll & "|" & CResourceUtility.GetResourceMessage("Filter.notes") '"Notesファイル(*.notes.nsf)|*.notes.nsf"

		End If

		Return strFilterAll
	End Function
End Class
End Namespace
