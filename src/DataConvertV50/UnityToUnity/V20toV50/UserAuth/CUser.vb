Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.AppOption
Imports V20 = DRADEVIO.bt.psa.v2.DataObject.Device.UserAuth.Parameter
Imports V50 = DRADEVIO.bt.psa.v4.DataObjectV50.Device.UserAuth.Parameter

Namespace DataConvertV50.UnityToUnity.V20toV50.UserAuth

    ''' <summary>
    ''' Converts a user's settings from the older (v2) form into the V50 form.
    ''' </summary>
    Public Class CUser

        ''' <summary>
        ''' Writes the values of source into target, which is changed in place.
        ''' Counters and the print/send permissions are copied as they are. The three-way functions
        ''' (copy, scan, fax, print, print and send) become "Off" when the older flag is off.
        ''' When it is on, a function whose colour is permitted becomes "All", or "BlackOnly" when
        ''' appOption.BulkFunctionConvertTrueIsColor is False; a function whose colour is not
        ''' permitted becomes "BlackOnly", and a print function with neither colour nor black
        ''' print permitted becomes "Off". The box flag is copied, and the older "other
        ''' functions" flag sets every V50 function the older form does not know.
        ''' </summary>
        ''' <param name="source">older setting (read only)</param>
        ''' <param name="target">V50 setting to fill</param>
        ''' <param name="appOption">conversion options; Nothing converts "permitted" to "All"</param>
        Public Shared Sub ConvertAuthUserSetting(ByVal source As V20.CAuthUserSetting, ByVal target As V50.CAuthUserSetting, ByVal appOption As CAppOption)
            Dim trueIsColor As Boolean = True
            If appOption IsNot Nothing Then
                trueIsColor = appOption.BulkFunctionConvertTrueIsColor
            End If

            ' Counters and permissions
            CopyPrintCounter(source.ColorPrint, target.ColorPrint)
            CopyPrintCounter(source.BwPrint, target.BwPrint)
            target.ColorSend.Send = ToBooleanString(source.ColorSend.IsSend)
            target.TotalPrint.LimitOn = ToBooleanString(IsOn(source.TotalPrint.LimitOn))
            target.TotalPrint.Limit = source.TotalPrint.Limit

            ' Function limits
            Dim colorPrint As Boolean = source.ColorPrint.IsPrint
            Dim bwPrint As Boolean = source.BwPrint.IsPrint
            Dim colorSend As Boolean = source.ColorSend.IsSend
            With source.FunctionLimit
                target.FunctionLimit.EnableCopy2 = ToPrintFunction(IsOn(.EnableCopy), colorPrint, bwPrint, trueIsColor)
                target.FunctionLimit.EnablePrint2 = ToPrintFunction(IsOn(.EnablePrint), colorPrint, bwPrint, trueIsColor)
                target.FunctionLimit.EnablePrintSend2 = ToPrintFunction(IsOn(.EnablePrintSend), colorPrint, bwPrint, trueIsColor)
                target.FunctionLimit.EnableScan2 = ToSendFunction(IsOn(.EnableScan), colorSend, trueIsColor)
                target.FunctionLimit.EnableFaxSend2 = ToSendFunction(IsOn(.EnableFaxSend), colorSend, trueIsColor)
                target.FunctionLimit.EnableBox = ToBooleanString(IsOn(.EnableBox))

                Dim other As String = ToOnOff(IsOn(.EnableOther))
                target.FunctionLimit.EnableScanToUsb = other
                target.FunctionLimit.EnableAuthDevice = other
                target.FunctionLimit.EnableUsbRead = other
                target.FunctionLimit.EnableMobilePrint = other
                target.FunctionLimit.EnableWebBrowser = other
                target.FunctionLimit.EnableFileUpload = other
                target.FunctionLimit.EnableFileDownload = other
                target.FunctionLimit.EnableAddressManualInput = other
            End With
        End Sub

        Friend Shared Sub CopyPrintCounter(ByVal source As V20.CPrintSetting, ByVal target As V50.CPrintCounter)
            target.Print = ToBooleanString(source.IsPrint)
            target.LimitOn = ToBooleanString(IsOn(source.LimitOn))
            target.Limit = source.Limit
        End Sub

        ''' <summary>A function that prints: "Off", "BlackOnly" or "All".</summary>
        Friend Shared Function ToPrintFunction(ByVal enabled As Boolean, ByVal colorPrint As Boolean, ByVal bwPrint As Boolean, ByVal trueIsColor As Boolean) As String
            If Not enabled Then
                Return "Off"
            End If
            If colorPrint Then
                Return If(trueIsColor, "All", "BlackOnly")
            End If
            If bwPrint Then
                Return "BlackOnly"
            End If
            Return "Off"
        End Function

        ''' <summary>A function that sends: "Off", "BlackOnly" or "All".</summary>
        Friend Shared Function ToSendFunction(ByVal enabled As Boolean, ByVal colorSend As Boolean, ByVal trueIsColor As Boolean) As String
            If Not enabled Then
                Return "Off"
            End If
            If colorSend AndAlso trueIsColor Then
                Return "All"
            End If
            Return "BlackOnly"
        End Function

        Friend Shared Function IsOn(ByVal value As String) As Boolean
            Return V20.CFlag.IsOn(value)
        End Function

        Friend Shared Function ToBooleanString(ByVal value As Boolean) As String
            Return If(value, Boolean.TrueString, Boolean.FalseString)
        End Function

        Friend Shared Function ToOnOff(ByVal value As Boolean) As String
            Return If(value, "On", "Off")
        End Function

    End Class

End Namespace
