Namespace Core.DeviceManagement.UpdateDevice
''' <summary>
''' Has no members, so it carries no state and performs no work.
''' </summary>
Public Class FDummyForIPWorks

End Class
End Namespace
