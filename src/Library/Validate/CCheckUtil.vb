' Shared validation helpers for user-entered text. IsIPAddress and IsPortNo return integer codes
' (0 valid, 1 empty, 2 malformed, and for ports 3 out of range), while the other checks return
' Boolean. IsAscii and IsAlphabetOrNumerical inspect the UTF-8 bytes of the text.
' CheckDecimalInData counts digits on each side of the current culture's decimal separator, which
' it fetches from GetNumberDecimalSeparator for each non-digit character.
Imports System.Text
Imports System.Globalization

Namespace Library.Validate
    Public Class CCheckUtil

        ''' <summary>
        ''' Overwritten on every GetNumberDecimalSeparator call, so it holds whichever culture's
        ''' separator was read last.
        ''' </summary>
        Private Shared msDecimalSeparator As String

        ''' --------------------------------------------------------------------------------, 
        ''' <summary>
        '''     引数で指定された文字列がIPアドレスかをチェックします。
        ''' </summary>
        ''' <param name="strIPAddress">チェック対象文字列</param>
        ''' <returns>0:OK,1:文字列なし,2:文字列不正</returns>
        ''' <remarks></remarks>
        ''' --------------------------------------------------------------------------------'
        Public Shared Function IsIPAddress(ByVal strIPAddress As String) As Integer

            Dim strSplitArray() As String

            ' VB string equality treats Nothing as equal to "", so Nothing also returns 1 here
            ' instead of failing on Split.
            If strIPAddress = "" Then
                Return 1
            End If

            '文字列を分解する
            strSplitArray = strIPAddress.Split(CChar("."))

            'IPアドレスの桁数チェック
            If strSplitArray.GetUpperBound(0) <> 3 Or _
               strIPAddress.IndexOf(","c) > -1 Or _
               strIPAddress.IndexOf("+"c) > -1 Then
                ' Exactly four parts are required: "1.2.3" and "1.2.3.4.5" return 2 here. Commas
                ' and plus signs are rejected up front because IsNumeric would accept text like
                ' "+1" or "1,0" in a part.
                Return 2
            End If

            'IPアドレスの文字チェック
            If Not IsNumeric(strSplitArray(0)) Or _
               Not IsNumeric(strSplitArray(1)) Or _
               Not IsNumeric(strSplitArray(2)) Or _
               Not IsNumeric(strSplitArray(3)) Then
                ' An empty part, as in "1..2.3", is not numeric and returns 2.
                Return 2
            End If

            'IPアドレスの範囲チェック
            If CDbl(strSplitArray(0)) < 0 Or CDbl(strSplitArray(0)) > 255 Or _
               CDbl(strSplitArray(1)) < 0 Or CDbl(strSplitArray(1)) > 255 Or _
               CDbl(strSplitArray(2)) < 0 Or CDbl(strSplitArray(2)) > 255 Or _
               CDbl(strSplitArray(3)) < 0 Or CDbl(strSplitArray(3)) > 255 Then
                Return 2
            End If

            ' Exit Function returns the Integer default 0, which is the valid code.
            Exit Function

        End Function

        ''' --------------------------------------------------------------------------------, 
        ''' <summary>
        '''     引数で指定された文字列がポート番号かをチェックします。
        ''' </summary>
        ''' <param name="strPortNo">チェック対象文字列</param>
        ''' <returns>0:OK,1:文字列なし,2:文字列不正,3:範囲外</returns>
        ''' <remarks></remarks>
        ''' --------------------------------------------------------------------------------'
        Public Shared Function IsPortNo(ByVal strPortNo As String) As Integer

            ' Nothing also compares equal to "" and returns 1.
            If strPortNo = "" Then
                Return 1
            End If

            '文字列が数字かチェックする。
            If Not IsNumeric(strPortNo) Then
                Return 2
            End If

            'ポート番号の範囲チェック
            If strPortNo.IndexOf("+"c) > -1 Or strPortNo.IndexOf(","c) > -1 Or _
            strPortNo.IndexOf("-"c) > -1 Or strPortNo.IndexOf("."c) > -1 Or _
            CDbl(strPortNo) < 1 Or CDbl(strPortNo) > 65535 Then
                ' Or does not short-circuit, so CDbl also runs on "8.0" or "1,000". Results: "80"
                ' gives 0, "0" or "65536" gives 3, "abc" gives 2.
                Return 3
            End If

            Return 0

        End Function

        ''' <summary>
        ''' 少数点を含むデータを正確にチェックします。
        ''' </summary>
        ''' <param name="sData">演算対象データ</param>
        ''' <param name="iMaxUp">最大小数点の上数</param>
        ''' <param name="iMaxDown">最大小数点の下数</param>
        ''' <returns>失敗の場合、False</returns>
        ''' <remarks></remarks>
        Public Shared Function CheckDecimalInData(ByVal sData As String, _
                                                ByVal iMaxUp As Integer, _
                                                ByVal iMaxDown As Integer) As Boolean

            Dim ia As Integer
            Dim iLenData As Integer
            Dim iUpCount As Integer
            Dim iDownCount As Integer
            Dim strChar As String
            Dim bDecimal As Boolean
            Dim sWork As String

            Try

                bDecimal = False
                ' The result starts as True and is set False only on an explicit failure, so an
                ' empty string, or an exception caught below, returns True.
                CheckDecimalInData = True

                sWork = ""
                iDownCount = 0
                iUpCount = 0

                ' Len(Nothing) is 0, so Nothing is treated like an empty string.
                iLenData = Len(sData)
                For ia = 1 To iLenData
                    strChar = Mid(sData, ia, 1)
                    Select Case strChar
                        ' Digits count toward the integer or the fractional part depending on
                        ' whether a separator has been seen. With "." as separator, "12.345" with
                        ' iMaxUp 2 and iMaxDown 2 counts 2 and 3 digits and fails on the
                        ' fractional limit.
                        Case "0" To "9"
                            sWork = sWork & strChar
                            If (bDecimal) Then
                                iDownCount = iDownCount + 1
                            Else
                                iUpCount = iUpCount + 1
                            End If
                        ' The separator comes from the current culture, so under a culture using
                        ' "," the text "1.5" fails through Case Else. A separator longer than one
                        ' character never matches a single character.
                        Case GetNumberDecimalSeparator()
                            If (bDecimal) Then
                                '小数点が二つ目
                                CheckDecimalInData = False
                                ' A second separator, as in "1.2.3", fails immediately.
                                Exit Function
                            End If
                            sWork = sWork & strChar
                            bDecimal = True
                        Case Else
                            CheckDecimalInData = False
                            ' Signs, spaces and group separators fail, so "-1" and "1 000" both
                            ' return False.
                            Exit Function
                    End Select
                Next
                ' Leading zeros count, so "007" has three integer digits and fails when iMaxUp is
                ' 2.
                If (iUpCount > iMaxUp) Then
                    '整数部桁オーバー
                    CheckDecimalInData = False
                    Exit Function
                End If
                If (iDownCount > iMaxDown) Then
                    '小数点桁オーバー
                    CheckDecimalInData = False
                    Exit Function
                End If

            Catch ex As Exception

            Finally
            End Try

        End Function

        ''' --------------------------------------------------------------------------------, 
        ''' <summary>
        '''     引数で指定された文字列がASCII かをチェックします。
        ''' </summary>
        ''' <param name="strCheckValue">チェック対象文字列</param>
        ''' <returns>True:ASCII文字,False:ASCII以外の文字列あり</returns>
        ''' <remarks></remarks>
        ''' --------------------------------------------------------------------------------'
        Public Shared Function IsAscii(ByVal strCheckValue As String) As Boolean

            Dim strConvertValue As Byte()
            Dim iIndex As Integer
            Dim bCheckResult As Boolean

            '戻り値の設定
            bCheckResult = True

            'ASCII文字をByteに変換する
            strConvertValue = Encoding.UTF8.GetBytes(strCheckValue)

            '変換した文字列が0～127の範囲なら合格
            For iIndex = 0 To UBound(strConvertValue)
                ' Byte is unsigned, so only the > 127 test can fire. Any non-ASCII character
                ' encodes to UTF-8 bytes of 128 or more; for example, "é" becomes two such bytes.
                ' Encoding.GetBytes throws on Nothing before this loop is reached.
                If strConvertValue(iIndex) < 0 Or strConvertValue(iIndex) > 127 Then
                    bCheckResult = False
                    Exit For
                End If
            Next

            'リソース解放
            strConvertValue = Nothing

            ' An empty string gives an empty array with UBound -1, so the loop never runs and True
            ' is returned.
            Return bCheckResult

        End Function

        ''' --------------------------------------------------------------------------------, 
        ''' <summary>
        '''     引数で指定された文字列が半角英数字かをチェックします。
        ''' </summary>
        ''' <param name="strCheckValue">チェック対象文字列</param>
        ''' <param name="bInSpace">True:スペース使用可 False:スペース使用不可</param>
        ''' <returns>True:OK,False:半角英数字以外あり または スペースあり</returns>
        ''' <remarks></remarks>
        ''' --------------------------------------------------------------------------------'
        Public Shared Function IsAlphabetOrNumerical(ByVal strCheckValue As String, _
                                                     ByVal bInSpace As Boolean) As Boolean

            Dim bCheckResult As Boolean
            Dim bSpaceChar As Byte
            Dim strConvertValue As Byte()
            Dim iIndex As Integer

            '戻り値の設定
            bCheckResult = True

            'スペースチェック有無によりスペースの文字コードを設定
            If bInSpace Then
                ' bSpaceChar is the lowest byte that the range test lets through. 32 is space;
                ' 48 is '0', so no byte below '0' passes.
                bSpaceChar = 32
            Else
                bSpaceChar = 48
            End If

            'ASCII文字をByteに変換
            strConvertValue = Encoding.UTF8.GetBytes(strCheckValue)

            'ASCII文字列のチェック
            For iIndex = 0 To UBound(strConvertValue)
                ' And binds tighter than Or, so this rejects bytes below bSpaceChar, between
                ' bSpaceChar and "0", between "9" and "A", between "Z" and "a", and above "z". For
                ' example, "ab 1" passes when bInSpace is True and fails when it is False. Any
                ' non-ASCII byte fails because it exceeds 122.
                If strConvertValue(iIndex) < bSpaceChar Or _
                   strConvertValue(iIndex) > bSpaceChar And strConvertValue(iIndex) < 48 Or _
                   strConvertValue(iIndex) > 57 And strConvertValue(iIndex) < 65 Or _
                   strConvertValue(iIndex) > 90 And strConvertValue(iIndex) < 97 Or _
                   strConvertValue(iIndex) > 122 Then
                    bCheckResult = False
                    Exit For
                End If
            Next

            'リソース解放
            strConvertValue = Nothing

            ' Empty text has no bytes and returns True.
            Return bCheckResult

        End Function

        ''' --------------------------------------------------------------------------------, 
        ''' <summary>
        '''     Admin password is more than 8 word not all character is same and space is not at first place
        ''' </summary>
        ''' <param name="_Password">Password to check</param>
        ''' <returns>True if more than 8 word not all character is same and space is not at first place</returns>
        ''' <remarks></remarks>
        ''' --------------------------------------------------------------------------------'
        Public Shared Function PasswordAgreementOk(_Password As String) As Boolean
            If _Password Is Nothing = True Then Return False
            ' Exactly eight characters is enough: "abcdefgh" passes, while "abcdefg" fails.
            If _Password.Length < 8 Then Return False
            If _Password(0) = " "c Then Return False
            ' Repeats the first character to the full length. The Equals match is ordinal and
            ' case-sensitive, so it rejects "aaaaaaaa" but accepts "aaaaaaaA".
            Dim _FirstLetterAsterisk = New String(_Password(0), _Password.Length)
            If _Password.Equals(_FirstLetterAsterisk) = True Then Return False
            Return True
        End Function

        ''' --------------------------------------------------------------------------------, 
        ''' <summary>
        '''     少数点の実装に従って、マルチ言語のドットメソッドを提供します。
        ''' </summary>
        ''' <returns>小数点の区切り文字</returns>
        ''' <remarks></remarks>
        ''' --------------------------------------------------------------------------------'
        Public Shared Function GetNumberDecimalSeparator() As String

            ' NumberFormatInfo.CurrentInfo follows the current thread's culture on each call, so a
            ' culture change takes effect at the next check.
            msDecimalSeparator = NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
            GetNumberDecimalSeparator = msDecimalSeparator

        End Function

    End Class
End Namespace
