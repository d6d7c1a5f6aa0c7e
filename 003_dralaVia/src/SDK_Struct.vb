' Supplies a playback-state enumeration, two fixed-length Ansi string wrappers and three modules
' of constants: numeric count and length limits, and command-name strings. Each wrapper marshals
' as one inline fixed-width character buffer, a form that can serve as an element of a fixed
' marshaled array. Module members are reachable without qualification across the project. Because
' every module member is a Const, its value is compiled into each place that uses it, so a changed
' value takes effect only where the dependent code is rebuilt. No methods, shared state or call
' order exist here.
Imports System.Runtime.InteropServices

''' <summary>
''' No explicit values are given, so members number from 0 in declaration order: Play 0, Pause 1,
''' Stop 2, Fast 3, Slow 4 and Normal 5. Inserting or reordering a member shifts every later value.
''' </summary>
Public Enum PlayBackType
    Play
    Pause
    ''' <summary>
    ''' The brackets are required because Stop is a Visual Basic keyword.
    ''' </summary>
    [Stop]
    Fast
    Slow
    Normal
End Enum
<StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)>
Public Structure SCENE_TYPE_LIST_ARRAY
    ''' <summary>
    ''' This is a sixteen-byte Ansi buffer, so at most 15 characters marshal before the null
    ''' terminator and longer values are truncated.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=16)>
    Public sceneTypeList As String
End Structure

<StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)>
Public Structure SCENE_TYPE_LIST_EX_ARRAY
    ''' <summary>
    ''' The same rule applies with a 128-byte buffer, which leaves 127 usable characters.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=128)>
    Public sceneTypeListEx As String
End Structure


Public Module SDK_CONST_NUM
    ''' <summary>
    ''' Every value in this module is a plain integer count or length. Nothing here ties any one of
    ''' them to a structure field, so each must be matched by hand wherever it sizes an array or
    ''' buffer.
    ''' </summary>
    Public Const MAX_MASKTYPE_COUNT As Integer = 8
    Public Const MAX_MOSAICTYPE_COUNT As Integer = 8
    Public Const MAX_CHANNEL_COUNT As Integer = 16


    ''' <summary>
    ''' MAX_CHANNEL_COUNT (16) and MAX_VIDEO_CHANNEL_NUM (256) are independent constants, so
    ''' changing one leaves the other as it is.
    ''' </summary>
    Public Const MAX_VIDEO_CHANNEL_NUM As Integer = 256
    Public Const MAX_CHANNELNAME_LEN As Integer = 64
    Public Const MAX_VIDEOSTREAM_NUM As Integer = 4

    Public Const MAX_VIDEO_COVER_NUM As Integer = 16

    ''' <summary>
    ''' A table sized WEEK_DAY_NUM by MAX_REC_TSECT holds 7 x 6 = 42 entries, or 7 x 10 = 70 entries
    ''' when MAX_REC_TSECT_EX is used instead.
    ''' </summary>
    Public Const WEEK_DAY_NUM As Integer = 7
    Public Const MAX_REC_TSECT As Integer = 6
    Public Const MAX_REC_TSECT_EX As Integer = 10


    Public Const MAX_WATERMARK_LEN As Integer = 4096

    ''' <summary>
    ''' A grid sized MAX_MOTION_ROW by MAX_MOTION_COL has 32 x 32 = 1024 cells.
    ''' </summary>
    Public Const MAX_MOTION_ROW As Integer = 32
    Public Const MAX_MOTION_COL As Integer = 32

    Public Const MAX_IMAGESIZE_NUM As Integer = 256
    Public Const MAX_FPS_NUM As Integer = 1024
    Public Const MAX_QUALITY_NUM As Integer = 32

    ''' <summary>
    ''' When one of these lengths serves as a ByValTStr SizeConst, the marshaler keeps one slot for
    ''' the null terminator, so 256 leaves 255 characters and 64 leaves 63.
    ''' </summary>
    Public Const MAX_ADDRESS_LEN As Integer = 256
    Public Const MAX_USERNAME_LEN As Integer = 64
    Public Const MAX_PASSWORD_LEN As Integer = 64
    Public Const MAX_DIRECTORY_LEN As Integer = 256

    Public Const MAX_NAS_TIME_SECTION As Integer = 2
    Public Const MAX_NAME_LEN As Integer = 128

    ''' <summary>
    ''' These are counts for analysis lists and geometry, and POINT_PAIR_NUM is two.
    ''' </summary>
    Public Const MAX_SCENE_TYPE_LIST_SIZE As Integer = 8
    Public Const MAX_DECPRO_LIST_SIZE As Integer = 100
    Public Const MAX_SCENE_LIST_SIZE As Integer = 32
    Public Const MAX_OBJECT_LIST_SIZE As Integer = 16
    Public Const MAX_RULE_LIST_SIZE As Integer = 128
    Public Const MAX_SUPPORTED_COMP_SIZE As Integer = 4
    Public Const MAX_SUPPORTED_COMP_DATA As Integer = 8
    Public Const MAX_ANALYSE_MODULE_NUM As Integer = 16
    Public Const MAX_ANALYSE_RULE_NUM As Integer = 32
    Public Const MAX_POLYGON_NUM As Integer = 20
    Public Const MAX_POLYLINE_NUM As Integer = 20
    Public Const MAX_TEMPLATEREGION_NUM As Integer = 32
    Public Const POINT_PAIR_NUM As Integer = 2
    Public Const MAX_VEHICLE_SIZE_LIST As Integer = 4
    Public Const MAX_VEHICLE_TYPE_LIST As Integer = 4
    Public Const MAX_PLATE_TYPE_LIST As Integer = 32
    Public Const MAX_LANE_NUM As Integer = 8
    Public Const MAX_STAFF_NUM As Integer = 20
    Public Const MAX_CALIBRATEAREA_NUM As Integer = 20
    Public Const MAX_EXCLUDEREGION_NUM As Integer = 10
    Public Const MAX_CALIBRATEBOX_NUM As Integer = 10
    Public Const MAX_SPECIALDETECT_NUM As Integer = 10
    Public Const MAX_HUMANFACE_LIST_SIZE As Integer = 8
    Public Const MAX_FEATURE_LIST_SIZE As Integer = 32
    ''' <summary>
    ''' MAX_SEVER_NUM is 16, while MAX_SERVER_NUM, declared further down, is 10. The names differ by
    ''' one letter, so check which one a given buffer expects.
    ''' </summary>
    Public Const MAX_SEVER_NUM As Integer = 16
    Public Const MAX_SERVER_NAME_LEN As Integer = 16
    Public Const MAX_POWER_NUM As Integer = 8
    Public Const MAX_FUN_NUM As Integer = 8
    Public Const MAX_CPU_NUM As Integer = 8
    Public Const MAX_HARDDISK_NUM As Integer = 32
    Public Const MAX_TANK_NUM As Integer = 16
    ''' <summary>
    ''' MAX_CHAN_NUM, MAX_VIDEODEV_NUM and MAX_REMOTE_DEV_NUM all equal 256, but they are separate
    ''' constants.
    ''' </summary>
    Public Const MAX_CHAN_NUM As Integer = 256
    Public Const MAX_RAID_NUM As Integer = 16
    Public Const MAX_DEV_NUM As Integer = 16
    Public Const MAX_STORAGEPOOL_NUM As Integer = 16
    Public Const MAX_STRORAGEPOS_NUM As Integer = 16
    Public Const MAX_VIDEODEV_NUM As Integer = 256
    Public Const MAX_REMOTEDEVICENAME_LEN As Integer = 32
    Public Const MAX_REMOTE_DEV_NUM As Integer = 256
    Public Const MAX_PLATEHINT_NUM As Integer = 8
    Public Const MAX_LIGHT_NUM As Integer = 8
    Public Const MAX_LIGHTGROUP_NUM As Integer = 8
    Public Const MAX_LIGHT_TYPE As Integer = 8
    Public Const MAX_LIGHT_DIRECTION As Integer = 8
    Public Const MAX_TRIGGERMODE_NUM As Integer = 32
    Public Const MAX_VIOLATIONCODE As Integer = 16
    Public Const MAX_DETECTOR As Integer = 6
    Public Const MAX_COILCONFIG As Integer = 3
    Public Const MAX_DEVICE_ADDRESS As Integer = 256
    Public Const MAX_DEPARTMENT As Integer = 256
    Public Const MAX_ROADWAYNO As Integer = 128
    Public Const MAX_VIOLATIONCODE_DESCRIPT As Integer = 64
    Public Const MAX_DRIVINGDIRECTION As Integer = 256
    Public Const MAX_ACTIVEUSER_NUM As Integer = 64
    ''' <summary>
    ''' MAX_POLYGON_NUM10 is 10, separate from MAX_POLYGON_NUM above, which is 20. Code needing
    ''' either size must name the right one.
    ''' </summary>
    Public Const MAX_POLYGON_NUM10 As Integer = 10
    Public Const MAX_VIDEODIAGNOSIS_DETECT_TYPE As Integer = 64

    Public Const MAX_ACTION_LIST_SIZE As Integer = 16
    Public Const MAX_STORAGEGROUPNAME_LEN As Integer = 32
    Public Const MAX_CALIBRATEAREA_TYPE_NUM As Integer = 4
    Public Const MAX_PROTOCOL_NAME_LEN As Integer = 32

    Public Const MAX_COMM_NUM As Integer = 16
    Public Const MAX_DNS_SERVER_NUM As Integer = 2
    Public Const MAX_NETWORK_INTERFACE_NUM As Integer = 32
    Public Const MAX_NAS_NUM As Integer = 16
    Public Const MAX_STORAGEPOINT_NUM As Integer = 32
    Public Const MAX_TRACKSCENE_NUM As Integer = 10
    Public Const MAX_STATUS_NUM As Integer = 16
    Public Const MAX_SERVICE_NUM As Integer = 128
    ''' <summary>
    ''' MAX_DBKEY_NUM (64) and MAX_SUMMARY_LEN (1024) have the same values as AV_CFG_Max_DBKey_Num
    ''' and AV_CFG_Max_Summary_Len below, but each pair is independent.
    ''' </summary>
    Public Const MAX_DBKEY_NUM As Integer = 64
    Public Const MAX_SUMMARY_LEN As Integer = 1024
    Public Const MAX_MOTION_WINDOW As Integer = 10
    Public Const MAX_OSD_SUMMARY_LEN As Integer = 256
    Public Const MAX_OSD_TITLE_LEN As Integer = 128
    Public Const MAX_CUSTOMCASE_NUM As Integer = 16
    Public Const MAX_GLOBAL_MSTERSLAVE_NUM As Integer = 64

    Public Const MAX_OBJECT_ATTRIBUTES_SIZE As Integer = 16

    Public Const MAX_MODEL_LEN As Integer = 32
    Public Const MAX_BURNING_DEV_NUM As Integer = 32

    Public Const MAX_NET_TYPE_NUM As Integer = 8
    Public Const MAX_NET_TYPE_LEN As Integer = 64
    Public Const MAX_DEVICE_NAME_LEN As Integer = 64
    Public Const MAX_DEV_ID_LEN_EX As Integer = 128

    Public Const MONTH_OF_YEAR As Integer = 12
    Public Const MAX_SERVER_NUM As Integer = 10
    Public Const MAX_REGISTER_NUM As Integer = 10

    Public Const MAX_VIDEO_IN_ZOOM As Integer = 32

    Public Const MAX_ANALYSE_SCENE_NUM As Integer = 32

    Public Const MAX_CONFIG_NUM As Integer = 32


    Public Const MAX_PTZ_PRESET_NAME_LEN As Integer = 64


    ''' <summary>
    ''' These generic string lengths carry their values in their names and run from 8 to 512 by
    ''' powers of two. Through ByValTStr, NET_CFG_COMMON_STRING_32 leaves 31 characters.
    ''' </summary>
    Public Const NET_CFG_COMMON_STRING_8 As Integer = 8
    Public Const NET_CFG_COMMON_STRING_16 As Integer = 16
    Public Const NET_CFG_COMMON_STRING_32 As Integer = 32
    Public Const NET_CFG_COMMON_STRING_64 As Integer = 64
    Public Const NET_CFG_COMMON_STRING_128 As Integer = 128
    Public Const NET_CFG_COMMON_STRING_256 As Integer = 256
    Public Const NET_CFG_COMMON_STRING_512 As Integer = 512


    ''' <summary>
    ''' AV_CFG_Channel_Name_Len (64) and NET_CFG_MAX_CHANNEL_NAME_LEN (256) differ fourfold. A
    ''' 100-character name fits the 256 buffer but is cut short in the 64 one.
    ''' </summary>
    Public Const AV_CFG_Channel_Name_Len As Integer = 64
    Public Const NET_CFG_MAX_CHANNEL_NAME_LEN As Integer = 256
    ''' <summary>
    ''' These two repeat WEEK_DAY_NUM and MAX_REC_TSECT with the same values, 7 and 6, as separate
    ''' constants, again giving 42 entries.
    ''' </summary>
    Public Const AV_CFG_Weekday_Num As Integer = 7
    Public Const AV_CFG_Max_TimeSection As Integer = 6
    Public Const AV_CFG_Device_ID_Len As Integer = 64
    ''' <summary>
    ''' Three IP address lengths exist: 32 here, 40 for the EX form, and MAX_IP_ADDR_LEN of 16
    ''' further down.
    ''' </summary>
    Public Const AV_CFG_IP_Address_Len As Integer = 32
    Public Const AV_CFG_IP_Address_Len_EX As Integer = 40
    Public Const AV_CFG_User_Name_Len As Integer = 64
    Public Const AV_CFG_Password_Len As Integer = 64
    Public Const AV_CFG_Protocol_Len As Integer = 32
    Public Const AV_CFG_Serial_Len As Integer = 32
    Public Const AV_CFG_Device_Class_Len As Integer = 16
    Public Const AV_CFG_Device_Type_Len As Integer = 32
    Public Const AV_CFG_Device_Name_Len As Integer = 128
    Public Const AV_CFG_Address_Len As Integer = 128
    ''' <summary>
    ''' AV_CFG_Max_Path is 260, the same value as the Windows MAX_PATH limit.
    ''' </summary>
    Public Const AV_CFG_Max_Path As Integer = 260
    Public Const AV_CFG_Max_Split_Window As Integer = 128

    Public Const AV_CFG_Monitor_Favorite_In_Channel As Integer = 64
    Public Const AV_CFG_Monitor_Favorite_Name_Len As Integer = 64
    Public Const AV_CFG_Max_Monitor_Favorite_Window As Integer = 64
    Public Const AV_CFG_Max_Split_Group As Integer = 64
    Public Const AV_CFG_Max_Split_Mode As Integer = 32

    Public Const AV_CFG_Raid_Name_Len As Integer = 64
    Public Const AV_CFG_Max_Rail_Member As Integer = 32
    ''' <summary>
    ''' The main, extra and snap encode format counts are each 3.
    ''' </summary>
    Public Const AV_CFG_Max_Encode_Main_Format As Integer = 3
    Public Const AV_CFG_Max_Encode_Extra_Format As Integer = 3
    Public Const AV_CFG_Max_Encode_Snap_Format As Integer = 3
    Public Const AV_CFG_Max_VideoColor As Integer = 24

    ''' <summary>
    ''' AV_CFG_Custom_Title_Len, at 1024, is far longer than AV_CFG_Custom_TitleType_Len, at 32.
    ''' </summary>
    Public Const AV_CFG_Custom_Title_Len As Integer = 1024
    Public Const AV_CFG_Custom_TitleType_Len As Integer = 32
    Public Const AV_CFG_Max_Video_Widget_Cover As Integer = 16
    Public Const AV_CFG_Max_Video_Widget_Custom_Title As Integer = 8
    Public Const AV_CFG_Max_Video_Widget_Sensor_Info As Integer = 2

    Public Const AV_CFG_Max_Description_Num As Integer = 4

    Public Const AV_CFG_Group_Name_Len As Integer = 64
    Public Const AV_CFG_DeviceNo_Len As Integer = 32
    Public Const AV_CFG_Group_Memo_Len As Integer = 128
    ''' <summary>
    ''' The channel, white-list and black-list maximums all equal 1024.
    ''' </summary>
    Public Const AV_CFG_Max_Channel_Num As Integer = 1024
    Public Const AV_CFG_Time_Format_Len As Integer = 32
    Public Const AV_CFG_Max_White_List As Integer = 1024
    Public Const AV_CFG_Max_Black_List As Integer = 1024

    ''' <summary>
    ''' This value of 96 matches NET_CFG_FILTER_IP_LEN further down, but the two are independent.
    ''' </summary>
    Public Const AV_CFG_Filter_IP_Len As Integer = 96


    Public Const AV_CFG_Max_ChannelRule As Integer = 32


    Public Const AV_CFG_Max_DBKey_Num As Integer = 64
    Public Const AV_CFG_DBKey_Len As Integer = 32
    Public Const AV_CFG_Max_Summary_Len As Integer = 1024
    Public Const AV_CFG_Max_Event_Title_Num As Integer = 32

    Public Const AV_CFG_Max_Tour_Link_Num As Integer = 128
    Public Const AV_CFG_PIP_BASE As Integer = 1000

    ''' <summary>
    ''' DES_KEY_NUM keys of DES_KEY_LEN each come to 3 x 8 = 24 in total, while AES_KEY_LEN alone is
    ''' 32.
    ''' </summary>
    Public Const DES_KEY_LEN As Integer = 8

    Public Const DES_KEY_NUM As Integer = 3
    Public Const AES_KEY_LEN As Integer = 32

    Public Const MAX_TIME_SCHEDULE_NUM As Integer = 8
    Public Const MAX_SCENE_SUBTYPE_LEN As Integer = 64
    Public Const MAX_SCENE_SUBTYPE_NUM As Integer = 32
    Public Const MAX_VIDEO_IN_FOCUS As Integer = 32
    Public Const MAX_TIMESPEEDLIMIT_NUM As Integer = 16

    Public Const MAX_VOICEALERT_NUM As Integer = 64

    ''' <summary>
    ''' Multiplying the lower-matrix count by the input count gives 16 x 64 = 1024, and by the
    ''' output count gives 16 x 32 = 512.
    ''' </summary>
    Public Const NET_CFG_MAX_LOWER_MATRIX_NUM As Integer = 16
    Public Const NET_CFG_MAX_LOWER_MATRIX_INPUT As Integer = 64
    Public Const NET_CFG_MAX_LOWER_MATRIX_OUTPUT As Integer = 32

    ''' <summary>
    ''' The audio matrix count times its input count is 4 x 32 = 128, and times its output count is
    ''' 4 x 8 = 32.
    ''' </summary>
    Public Const NET_CFG_MAX_AUDIO_MATRIX_INPUT As Integer = 32
    Public Const NET_CFG_MAX_AUDIO_OUTPUT_CHN As Integer = 32
    Public Const NET_CFG_MAX_AUDIO_MATRIX_NUM As Integer = 4
    Public Const NET_CFG_MAX_AUDIO_MATRIX_OUTPUT As Integer = 8

    Public Const NET_CFG_MAX_VIDEO_IN_DEFOG As Integer = 3

    Public Const NET_CFG_MAX_INFRARED_BOARD_TEMPLATE_NUM As Integer = 16
    Public Const NET_CFG_MAX_INFRARED_KEY_NUM As Integer = 128
    Public Const NET_CFG_MAX_INFRARED_BOARD_NUM As Integer = 16

    Public Const NET_CFG_MAX_VTO_NUM As Integer = 128

    Public Const MAX_PHONE_NUMBER_LEN As Integer = 32
    Public Const MAX_AUDIO_OUTPUT_NUM As Integer = 16
    Public Const MAX_AUDIO_INPUT_NUM As Integer = 32
    Public Const MAX_LIGHT_GLOBAL_NUM As Integer = 16
    Public Const MAX_AUDIO_MIX_NUM As Integer = 16

    Public Const MAX_PSTN_SERVER_NUM As Integer = 8

    Public Const MAX_ALARM_CHANNEL_NUM As Integer = 32
    Public Const MAX_ALARM_DEFENCE_TYPE_NUM As Integer = 8
    Public Const MAX_ALARM_SENSE_METHOD_NUM As Integer = 16

    Public Const MAX_EXALARMBOX_PROTOCOL_NUM As Integer = 8
    Public Const MAX_EXALARM_CHANNEL_NUM As Integer = 256
    Public Const MAX_EXALARMBOX_NUM As Integer = 8

    Public Const MAX_MAILTITLE_LEN As Integer = 256

    ''' <summary>
    ''' MAX_DEVICE_ID_LEN is 48, unlike AV_CFG_Device_ID_Len (64) and MAX_DEV_ID_LEN_EX (128).
    ''' Device ID buffers sized by different constants are not interchangeable.
    ''' </summary>
    Public Const MAX_DEVICE_ID_LEN As Integer = 48
    Public Const MAX_DEVICE_MARK_LEN As Integer = 64
    Public Const MAX_BRAND_NAME_LEN As Integer = 64
    Public Const MAX_ADDRESS_NUM As Integer = 16
    Public Const MAX_AIRCONDITION_NUM As Integer = 16
    Public Const NET_CFG_MAX_COLLECTION_NUM As Integer = 64
    Public Const MAX_FLOOR_NUM As Integer = 128
    Public Const MAX_SEAT_NUM As Integer = 8

    Public Const AV_CFG_Local_Device_ID As String = "Local"
    Public Const AV_CFG_Remote_Devce_ID As String = "Remote"
    Public Const MAX_LANE_CONFIG_NUMBER As Integer = 32
    Public Const MAX_PRIORITY_NUMBER As Integer = 256

    Public Const MAX_CATEGORY_TYPE_NUMBER As Integer = 128

    Public Const MAX_TRIGGER_MODE_NUMBER As Integer = 64
    Public Const MAX_ABNORMAL_DETECT_TYPE As Integer = 32


    Public Const MAX_ABNORMAL_THRESHOLD_LEN As Integer = 32
    Public Const TS_POINT_NUM As Integer = 3
    ''' <summary>
    ''' NET_CFG_MAX_TRUST_LIST and NET_CFG_MAX_BANNED_LIST equal the AV_CFG white- and black-list
    ''' maximums of 1024, but they are separate constants.
    ''' </summary>
    Public Const NET_CFG_FILTER_IP_LEN As Integer = 96
    Public Const NET_CFG_MAX_TRUST_LIST As Integer = 1024
    Public Const NET_CFG_MAX_BANNED_LIST As Integer = 1024
    Public Const VIDEOIN_TSEC_NUM As Integer = 3
    Public Const MAX_RECT_COUNT As Integer = 4

    Public Const NET_CFG_MAX_SSID_LEN As Integer = 36

    Public Const MAX_OUTAUDIO_CHANNEL_COUNT As Integer = 16
    Public Const MAX_INAUDIO_CHANNEL_COUNT As Integer = 32
    Public Const MAX_FREQUENCY_COUNT As Integer = 16
    Public Const MAX_NTP_SERVER As Integer = 4
    Public Const MAX_ACCESS_TEXTDISPLAY_LEN As Integer = 32

    Public Const NET_CFG_MAX_NVR_ENCRYPT_COUNT As Integer = 4


    Public Const MAX_IP_ADDR_LEN As Integer = 16
    Public Const MAX_PRIVACY_MASKING_COUNT As Integer = 64
    Public Const MAX_ALL_SNAP_CAR_COUNT As Integer = 32
    Public Const NET_CFG_MAX_PLATE_NUMBER_LEN As Integer = 32


    Public Const NET_CFG_MAX_SN_LEN As Integer = 32


    Public Const NET_CFG_MAX_ACCESS_CONTROL_ADDRESS_LEN As Integer = 64
    Public Const MAX_CFG_APN_NAME As Integer = 32
    Public Const MAX_CFG_DAIL_NUMBER As Integer = 32


    Public Const MAX_GROUP_ID_LEN As Integer = 64
    Public Const MAX_COLOR_NAME_LEN As Integer = 32

    Public Const MAX_COLOR_HEX_LEN As Integer = 8
    Public Const MAX_LINK_GROUP_NUM As Integer = 20
    Public Const MAX_CROWD_DISTRI_MAP_REGION_POINT_NUM As Integer = 20

    Public Const MAX_PEOPLESTATREGIONS_NUM As Integer = 8

    Public Const MAX_AUDIOCHANNELS_ARRAY_NUM As Integer = 8

    Public Const MAX_NUMBER_STAT_MAULT_NUM As Integer = 32

    Public Const NET_CFG_MAX_DAY_NIGHT_MODE As Integer = 3


    ''' <summary>
    ''' MAX_COMPANY_NAME_LEN is 200, one of the few lengths here that is not a power of two.
    ''' </summary>
    Public Const MAX_COMPANY_NAME_LEN As Integer = 200
    Public Const MAX_COMMON_STRING_128 As Integer = 128

    Public Const CFG_LC_LIGHT_CONFIG As Integer = 8
    Public Const LC_LIGHT_TYPE_NUM As Integer = 3
    Public Const CFG_LC_LIGHT_COUNT As Integer = 4
End Module

''' <summary>
''' These are configuration command names as string literals. Unlike the entries in
''' SDK_DEVCONFIG_CMD, these values contain no dot.
''' </summary>
Public Module SDK_NEWDEVCONFIG_CMD
    Public Const CFG_CMD_RECORD_STORAGEPOINT As String = "RecordStoragePoint"
    Public Const CFG_CMD_RECORD_STORAGEPOINT_EX As String = "RecordStoragePoint"
    Public Const CFG_CMD_UPNP As String = "UPnP"


End Module

''' <summary>
''' Most of these command strings join an object name and a method with a dot, sometimes with a
''' factory segment between them. The EX variants append Ex to the method part.
''' </summary>
Public Module SDK_DEVCONFIG_CMD
    Public Const NET_CFG_CAP_CMD_VIDEOANALYSE As String = "devVideoAnalyse.getCaps"
    Public Const NET_CFG_CAP_CMD_VIDEOANALYSE_EX As String = "devVideoAnalyse.getCapsEx"

    Public Const NET_CFG_CAP_CMD_REMOTE_VIDEOANALYSE As String = "devRemoteVideoAnalyse.getCaps"
    Public Const NET_CFG_NETAPP_REMOTEDEVICE As String = "netApp.getRemoteDeviceStatus"

    Public Const NET_CFG_CAP_CMD_PRODUCTDEFINITION As String = "magicBox.getProductDefinition"
    Public Const NET_CFG_DEVICE_CAP_CMD_VIDEOANALYSE As String = "intelli.getVideoAnalyseDeviceChannels"
    Public Const NET_CFG_DEVICE_CAP_NEW_CMD_VIDEOANALYSE As String = "devVideoAnalyse.factory.getCollect"

    Public Const NET_CFG_CAP_CMD_CPU_COUNT As String = "magicBox.getCPUCount"
    Public Const NET_CFG_CAP_CMD_CPU_USAGE As String = "magicBox.getCPUUsage"
    Public Const NET_CFG_CAP_CMD_MEMORY_INFO As String = "magicBox.getMemoryInfo"
    Public Const NET_CFG_CAP_CMD_DEVICE_CLASS As String = "magicBox.getDeviceClass"
    Public Const NET_CFG_CAP_CMD_DEVICE_STATE As String = "trafficSnap.getDeviceStatus"

    Public Const NET_CFG_CAP_CMD_VIDEOINPUT As String = "devVideoInput.getCaps"

    Public Const NET_CFG_USERMANAGER_ACTIVEUSER As String = "userManager.getActiveUserInfoAll"

    Public Const NET_CFG_CAP_VIDEOSTAT_SUMMARY As String = "videoStatServer.getSummary"

    Public Const NET_CFG_CAP_CMD_VIDEODIAGNOSIS_SERVER As String = "videoDiagnosisServer.getCaps"

    Public Const NET_CFG_CMD_VIDEODIAGNOSIS_GETCOLLECT As String = "videoDiagnosisServer.factory.getCollect"
    Public Const NET_CFG_CMD_VIDEODIAGNOSIS_GETSTATE As String = "videoDiagnosisServer.getState"

    Public Const NET_CFG_CAP_CMD_SERVICE_LIST As String = "system.listService"

    ''' <summary>
    ''' This value and NET_CFG_CAP_CMD_MASTERSLAVE use capsManager.get&amp; followed by a name,
    ''' rather than the plain dotted form.
    ''' </summary>
    Public Const NET_CFG_CAP_CMD_EVENTHANDLER As String = "capsManager.get&EventManagerEventHandler"

    Public Const NET_CFG_CAP_ALARM As String = "alarm.getAlarmCaps"
    Public Const NET_CFG_CAP_CMD_AUDIO_ANALYSE As String = "devAudioAnalyse.getCaps"
    Public Const NET_CFG_CMD_MASTERSLAVE_GETCOLLECT As String = "masterSlaveTracker.factory.getCollect"
    Public Const NET_CFG_CAP_CMD_MASTERSLAVE As String = "capsManager.get&MasterSlaveTracker"
    Public Const NET_CFG_CAP_CMD_FOCUS_STATE As String = "devVideoInput.getFocusStatus"
    Public Const NET_CFG_CAP_CMD_NETAPP As String = "netApp.getCaps"
    Public Const NET_CFG_CAP_CMD_PTZ_ENABLE As String = "ptz.factory.instance"
    Public Const NET_CFG_CAP_CMD_RECORD As String = "recordManager.getCaps"
    Public Const NET_CFG_CAP_CMD_BURN_MANAGER As String = "BurnManager.getCaps"

    Public Const NET_CFG_CAP_CMD_PTZ As String = "ptz.getCurrentProtocolCaps"
    Public Const NET_CFG_CMD_ENCODE_GETCAPS As String = "encode.getCaps"
    Public Const NET_CFG_CAP_CMD_VIDEOINPUT_EX As String = "devVideoInput.getCapsEx"
    Public Const NET_CFG_CAP_CMD_ANALYSE_MODE As String = "intelli.getCaps.AnalyseMode"

    Public Const NET_CFG_CAP_CMD_EVENTMANAGER As String = "eventManager.getCaps"
    Public Const NET_CFG_CAP_CMD_REMOTE_EVENTMANAGER As String = "RemoteEventManager.getCaps"
    Public Const NET_CFG_CAP_CMD_FILEMANAGER As String = "FileManager.getCaps"
    Public Const NET_CFG_CAP_CMD_LOG As String = "log.getCaps"

    Public Const NET_CFG_CAP_CMD_SPEAK As String = "speak.getCaps"

    Public Const NET_CFG_CAP_CMD_ACCESSCONTROLMANAGER As String = "accessControlManager.getCaps"

    Public Const NET_CFG_CAP_CMD_EXALARM As String = "alarm.getExAlarmCaps"
    Public Const NET_CFG_CAP_CMD_EXALARMBOX As String = "alarm.getExAlarmBoxCaps"

    Public Const NET_CFG_CAP_CMD_RECORDFINDER As String = "RecordFinder.getCaps"
    Public Const NET_CFG_CAP_CMD_ANALOGALARM As String = "AnalogAlarm.getCaps"
    Public Const NET_CFG_CAP_CMD_LOWRATEWPAN As String = "LowRateWPAN.getCaps"

    Public Const NET_CFG_CAP_CMD_ADAPTENCODE As String = "encode.getNAACaps"
    Public Const NET_CFG_CAP_CMD_PTZPROTOCAL As String = "ptz.getProtocol"
    Public Const NET_CFG_CAP_CMD_MEDIACROP As String = "encode.getCropCaps"

    Public Const NET_CFG_CAP_CMD_OSDMANAGER As String = "OSDManager.getCaps"

    Public Const NET_CFG_CAP_CMD_CUSTOM As String = "OSDManager.getCustomCaps"

    ''' <summary>
    ''' NET_CFG_CMD_TRAFFICSTROBE is a bare name with no dot, unlike the other entries in this
    ''' module.
    ''' </summary>
    Public Const NET_CFG_CMD_TRAFFICSTROBE As String = "TrafficStrobe"

End Module
