' Stand-in for the maker's device plug-in interface assembly (DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine):
' the base class every device model's plug-in inherits, the function enums and shared constants.
Namespace DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine

    Public Class CEnumDefine
        ''' <summary>A device function. The three spellings of the first three share one value each,
        ''' which is also the position of their entry in a record's LoadConfigList.</summary>
        Public Enum EFunction
            Address = 0
            eFunc_Address = 0
            Admin = 1
            ADMINISTRATOR = 1
            eFunc_Admin = 1
            User = 2
            AUTHENTICATION = 2
            eFunc_Authentication = 2
            GuiSetting = 3
            BookConfig = 4
            LoadGetConfig = 5
            BulkCopy
            BulkMaintenance
            BulkMaintenanceAbbr
            SetOptions
            FC_DEVICE_SETTINGSYNC
            FC_MAINTENANCE_SETTINGINFO
            RootCertificateSetting
            Read
            DateSetting
            TIMESETTING = DateSetting
            Scan_To_Network
            IMAGESEND = Scan_To_Network
            AddBook
            FAX
            PRINTER
        End Enum

        Public Enum ELoadOption
            ACS_LOAD_FROM_DEVICE = 0
            eLoadDevData = 0
            ACS_LOAD_FROM_FILE = 1
            eLoadConfigFile = 1
        End Enum

        Public Enum EFunctionState
            Enabled
            NotSupport
            NotPermission
        End Enum
    End Class
End Namespace
