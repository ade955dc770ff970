Imports V20 = DRADEVIO.bt.psa.v2.DataObject.Device.UserAuth.Parameter
Imports V50 = DRADEVIO.bt.psa.v4.DataObjectV50.Device.UserAuth.Parameter

Namespace DataConvertV50.UnityToUnity.V20toV50.UserAuth

    ''' <summary>
    ''' Converts a track's settings from the older (v2) form into the V50 form.
    ''' </summary>
    Public Class CTrack

        ''' <summary>
        ''' Writes the values of source into target, which is changed in place.
        ''' Counters and the print/send permissions are copied as they are. The older form has
        ''' only colour and black permissions, so the printing functions (copy, print, print and
        ''' send) become "All" with colour print, "BlackOnly" with black print only and "Off"
        ''' with neither; the sending functions (scan, fax) become "All" with colour send and
        ''' "BlackOnly" without. The other V50 function flags are left as they are.
        ''' </summary>
        ''' <param name="source">older setting (read only)</param>
        ''' <param name="target">V50 setting to fill</param>
        Public Shared Sub ConvertTrackSetting(ByVal source As V20.CTrackSetting, ByVal target As V50.CTrackSetting)
            ' Counters and permissions
            CUser.CopyPrintCounter(source.ColorPrint, target.ColorPrint)
            CUser.CopyPrintCounter(source.BwPrint, target.BwPrint)
            target.ColorSend.Send = CUser.ToBooleanString(source.ColorSend.IsSend)
            target.TotalPrint.LimitOn = CUser.ToBooleanString(CUser.IsOn(source.TotalPrint.LimitOn))
            target.TotalPrint.Limit = source.TotalPrint.Limit

            ' Function limits
            Dim colorPrint As Boolean = source.ColorPrint.IsPrint
            Dim bwPrint As Boolean = source.BwPrint.IsPrint
            Dim colorSend As Boolean = source.ColorSend.IsSend
            target.FunctionLimit.EnableCopy2 = CUser.ToPrintFunction(True, colorPrint, bwPrint, True)
            target.FunctionLimit.EnablePrint2 = CUser.ToPrintFunction(True, colorPrint, bwPrint, True)
            target.FunctionLimit.EnablePrintSend2 = CUser.ToPrintFunction(True, colorPrint, bwPrint, True)
            target.FunctionLimit.EnableScan2 = CUser.ToSendFunction(True, colorSend, True)
            target.FunctionLimit.EnableFaxSend2 = CUser.ToSendFunction(True, colorSend, True)
        End Sub

    End Class

End Namespace
