' Stand-in for the Windows Media Player COM type library (not on these machines): the event
' interfaces, delegates, enums and object interfaces that src/WMPLib and src/AxWMPLib name.
Namespace WMPLib

''' <summary>
''' These event interfaces carry no Guid, InterfaceType or DispId attributes, unlike the interop
''' library, where they are COM dispatch interfaces; here they match the real ones only by name and
''' signature, not as COM types.
''' </summary>
Public Interface IWMPCustomSliderCtrlEvents
    Sub ondragbegin()
    Sub ondragend()
    Sub onpositionchange()
End Interface

Public Interface IWMPRegionalButtonEvents
    Sub onblur()
    Sub onfocus()
    Sub onclick()
    Sub ondblclick()
    Sub onmousedown()
    Sub onmouseup()
    Sub onmousemove()
    Sub onmouseover()
    Sub onmouseout()
    Sub onkeypress()
    Sub onkeydown()
    Sub onkeyup()
End Interface

''' <summary>
''' Like the other event interfaces, this one has no COM attributes, unlike the interop version,
''' which is declared as a dispatch interface with a DispId on each member.
''' </summary>
Public Interface _WMPCoreEvents
    Sub DomainChange(ByVal strD As String)
    Sub StringCollectionChange(ByVal pdispStringCollection As Object, ByVal change As WMPStringCollectionChangeEventType, ByVal lCollectionIndex As Integer)
    Sub MediaCollectionMediaAdded(ByVal pdispMedia As Object)
    Sub MediaCollectionMediaRemoved(ByVal pdispMedia As Object)
    Sub OpenStateChange(ByVal newState As Integer)
    Sub PlayStateChange(ByVal newState As Integer)
    Sub AudioLanguageChange(ByVal langID As Integer)
    Sub StatusChange()
    Sub ScriptCommand(ByVal scType As String, ByVal param As String)
    Sub NewStream()
    Sub Disconnect(ByVal result As Integer)
    Sub Buffering(ByVal start As Boolean)
    Sub [Error]()
    Sub Warning(ByVal warningType As Integer, ByVal param As Integer, ByVal description As String)
    Sub EndOfStream(ByVal result As Integer)
    Sub PositionChange(ByVal oldPosition As Double, ByVal newPosition As Double)
    Sub MarkerHit(ByVal markerNum As Integer)
    Sub DurationUnitChange(ByVal newDurationUnit As Integer)
    Sub CdromMediaChange(ByVal cdromNum As Integer)
    Sub PlaylistChange(ByVal Playlist As Object, ByVal change As WMPPlaylistChangeEventType)
    Sub CurrentPlaylistChange(ByVal change As WMPPlaylistChangeEventType)
    Sub CurrentPlaylistItemAvailable(ByVal bstrItemName As String)
    Sub MediaChange(ByVal Item As Object)
    Sub CurrentMediaItemAvailable(ByVal bstrItemName As String)
    Sub CurrentItemChange(ByVal pdispMedium As Object)
    Sub MediaCollectionChange()
    Sub MediaCollectionAttributeStringAdded(ByVal bstrAttribName As String, ByVal bstrAttribVal As String)
    Sub MediaCollectionAttributeStringRemoved(ByVal bstrAttribName As String, ByVal bstrAttribVal As String)
    Sub MediaCollectionAttributeStringChanged(ByVal bstrAttribName As String, ByVal bstrOldAttribVal As String, ByVal bstrNewAttribVal As String)
    Sub PlaylistCollectionChange()
    Sub PlaylistCollectionPlaylistAdded(ByVal bstrPlaylistName As String)
    Sub PlaylistCollectionPlaylistRemoved(ByVal bstrPlaylistName As String)
    Sub PlaylistCollectionPlaylistSetAsDeleted(ByVal bstrPlaylistName As String, ByVal varfIsDeleted As Boolean)
    Sub ModeChange(ByVal ModeName As String, ByVal NewValue As Boolean)
    Sub MediaError(ByVal pMediaObject As Object)
    Sub OpenPlaylistSwitch(ByVal pItem As Object)
End Interface

''' <summary>
''' The interop version of this interface is a COM dispatch interface with a DispId on each member;
''' this stub declares the same member names and signatures with none of that metadata.
''' </summary>
Public Interface _WMPOCXEvents
    Sub DomainChange(ByVal strDomain As String)
    Sub SwitchedToPlayerApplication()
    Sub SwitchedToControl()
    Sub PlayerDockedStateChange()
    Sub PlayerReconnect()
    Sub Click(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer)
    Sub DoubleClick(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer)
    Sub KeyDown(ByVal nKeyCode As Short, ByVal nShiftState As Short)
    Sub KeyPress(ByVal nKeyAscii As Short)
    Sub KeyUp(ByVal nKeyCode As Short, ByVal nShiftState As Short)
    Sub MouseDown(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer)
    Sub MouseMove(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer)
    Sub MouseUp(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer)
    Sub DeviceConnect(ByVal pDevice As IWMPSyncDevice)
    Sub DeviceDisconnect(ByVal pDevice As IWMPSyncDevice)
    Sub DeviceStatusChange(ByVal pDevice As IWMPSyncDevice, ByVal newStatus As WMPDeviceStatus)
    Sub DeviceSyncStateChange(ByVal pDevice As IWMPSyncDevice, ByVal newState As WMPSyncState)
    Sub DeviceSyncError(ByVal pDevice As IWMPSyncDevice, ByVal pError As Object)
    Sub CreatePartnershipComplete(ByVal pDevice As IWMPSyncDevice, ByVal hrResult As Integer)
    Sub DeviceEstimation(ByVal pDevice As IWMPSyncDevice, ByVal hrResult As Integer, ByVal estimatedUsed As Long, ByVal estimatedTotal As Long)
    Sub CdromRipStateChange(ByVal pCdromRip As IWMPCdromRip, ByVal wmprs As WMPRipState)
    Sub CdromRipMediaError(ByVal pCdromRip As IWMPCdromRip, ByVal pError As Object)
    Sub CdromBurnStateChange(ByVal pCdromBurn As IWMPCdromBurn, ByVal wmpbs As WMPBurnState)
    Sub CdromBurnMediaError(ByVal pCdromBurn As IWMPCdromBurn, ByVal pError As Object)
    Sub CdromBurnError(ByVal pCdromBurn As IWMPCdromBurn, ByVal hrError As Integer)
    Sub LibraryConnect(ByVal pLibrary As IWMPLibrary)
    Sub LibraryDisconnect(ByVal pLibrary As IWMPLibrary)
    Sub FolderScanStateChange(ByVal wmpfss As WMPFolderScanState)
    Sub StringCollectionChange(ByVal pdispStringCollection As Object, ByVal change As WMPStringCollectionChangeEventType, ByVal lCollectionIndex As Integer)
    Sub MediaCollectionMediaAdded(ByVal pdispMedia As Object)
    Sub MediaCollectionMediaRemoved(ByVal pdispMedia As Object)
    Sub OpenStateChange(ByVal newState As Integer)
    Sub PlayStateChange(ByVal newState As Integer)
    Sub AudioLanguageChange(ByVal LangID As Integer)
    Sub StatusChange()
    Sub ScriptCommand(ByVal scType As String, ByVal Param As String)
    Sub NewStream()
    Sub Disconnect(ByVal Result As Integer)
    Sub Buffering(ByVal Start As Boolean)
    Sub [Error]()
    Sub Warning(ByVal WarningType As Integer, ByVal Param As Integer, ByVal Description As String)
    Sub EndOfStream(ByVal Result As Integer)
    Sub PositionChange(ByVal oldPosition As Double, ByVal newPosition As Double)
    Sub MarkerHit(ByVal MarkerNum As Integer)
    Sub DurationUnitChange(ByVal newDuration As Integer)
    Sub CdromMediaChange(ByVal CdromNum As Integer)
    Sub PlaylistChange(ByVal Playlist As Object, ByVal change As WMPPlaylistChangeEventType)
    Sub CurrentPlaylistChange(ByVal change As WMPPlaylistChangeEventType)
    Sub CurrentPlaylistItemAvailable(ByVal bstrItemName As String)
    Sub MediaChange(ByVal Item As Object)
    Sub CurrentMediaItemAvailable(ByVal bstrItemName As String)
    Sub CurrentItemChange(ByVal pdispMedia As Object)
    Sub MediaCollectionChange()
    Sub MediaCollectionAttributeStringAdded(ByVal bstrAttribName As String, ByVal bstrAttribVal As String)
    Sub MediaCollectionAttributeStringRemoved(ByVal bstrAttribName As String, ByVal bstrAttribVal As String)
    Sub MediaCollectionAttributeStringChanged(ByVal bstrAttribName As String, ByVal bstrOldAttribVal As String, ByVal bstrNewAttribVal As String)
    Sub PlaylistCollectionChange()
    Sub PlaylistCollectionPlaylistAdded(ByVal bstrPlaylistName As String)
    Sub PlaylistCollectionPlaylistRemoved(ByVal bstrPlaylistName As String)
    Sub PlaylistCollectionPlaylistSetAsDeleted(ByVal bstrPlaylistName As String, ByVal varfIsDeleted As Boolean)
    Sub ModeChange(ByVal ModeName As String, ByVal NewValue As Boolean)
    Sub MediaError(ByVal pMediaObject As Object)
    Sub OpenPlaylistSwitch(ByVal pItem As Object)
End Interface

Public Delegate Sub IWMPCustomSliderCtrlEvents_ondragbeginEventHandler()
Public Delegate Sub IWMPCustomSliderCtrlEvents_ondragendEventHandler()
Public Delegate Sub IWMPCustomSliderCtrlEvents_onpositionchangeEventHandler()
Public Delegate Sub IWMPRegionalButtonEvents_onblurEventHandler()
Public Delegate Sub IWMPRegionalButtonEvents_onfocusEventHandler()
Public Delegate Sub IWMPRegionalButtonEvents_onclickEventHandler()
Public Delegate Sub IWMPRegionalButtonEvents_ondblclickEventHandler()
Public Delegate Sub IWMPRegionalButtonEvents_onmousedownEventHandler()
Public Delegate Sub IWMPRegionalButtonEvents_onmouseupEventHandler()
Public Delegate Sub IWMPRegionalButtonEvents_onmousemoveEventHandler()
Public Delegate Sub IWMPRegionalButtonEvents_onmouseoverEventHandler()
Public Delegate Sub IWMPRegionalButtonEvents_onmouseoutEventHandler()
Public Delegate Sub IWMPRegionalButtonEvents_onkeypressEventHandler()
Public Delegate Sub IWMPRegionalButtonEvents_onkeydownEventHandler()
Public Delegate Sub IWMPRegionalButtonEvents_onkeyupEventHandler()
Public Delegate Sub _WMPCoreEvents_DomainChangeEventHandler(ByVal strD As String)
Public Delegate Sub _WMPCoreEvents_StringCollectionChangeEventHandler(ByVal pdispStringCollection As Object, ByVal change As WMPStringCollectionChangeEventType, ByVal lCollectionIndex As Integer)
Public Delegate Sub _WMPCoreEvents_MediaCollectionMediaAddedEventHandler(ByVal pdispMedia As Object)
Public Delegate Sub _WMPCoreEvents_MediaCollectionMediaRemovedEventHandler(ByVal pdispMedia As Object)
Public Delegate Sub _WMPCoreEvents_OpenStateChangeEventHandler(ByVal newState As Integer)
Public Delegate Sub _WMPCoreEvents_PlayStateChangeEventHandler(ByVal newState As Integer)
Public Delegate Sub _WMPCoreEvents_AudioLanguageChangeEventHandler(ByVal langID As Integer)
Public Delegate Sub _WMPCoreEvents_StatusChangeEventHandler()
Public Delegate Sub _WMPCoreEvents_ScriptCommandEventHandler(ByVal scType As String, ByVal param As String)
Public Delegate Sub _WMPCoreEvents_NewStreamEventHandler()
Public Delegate Sub _WMPCoreEvents_DisconnectEventHandler(ByVal result As Integer)
Public Delegate Sub _WMPCoreEvents_BufferingEventHandler(ByVal start As Boolean)
Public Delegate Sub _WMPCoreEvents_ErrorEventHandler()
Public Delegate Sub _WMPCoreEvents_WarningEventHandler(ByVal warningType As Integer, ByVal param As Integer, ByVal description As String)
Public Delegate Sub _WMPCoreEvents_EndOfStreamEventHandler(ByVal result As Integer)
Public Delegate Sub _WMPCoreEvents_PositionChangeEventHandler(ByVal oldPosition As Double, ByVal newPosition As Double)
Public Delegate Sub _WMPCoreEvents_MarkerHitEventHandler(ByVal markerNum As Integer)
Public Delegate Sub _WMPCoreEvents_DurationUnitChangeEventHandler(ByVal newDurationUnit As Integer)
Public Delegate Sub _WMPCoreEvents_CdromMediaChangeEventHandler(ByVal cdromNum As Integer)
Public Delegate Sub _WMPCoreEvents_PlaylistChangeEventHandler(ByVal Playlist As Object, ByVal change As WMPPlaylistChangeEventType)
Public Delegate Sub _WMPCoreEvents_CurrentPlaylistChangeEventHandler(ByVal change As WMPPlaylistChangeEventType)
Public Delegate Sub _WMPCoreEvents_CurrentPlaylistItemAvailableEventHandler(ByVal bstrItemName As String)
Public Delegate Sub _WMPCoreEvents_MediaChangeEventHandler(ByVal Item As Object)
Public Delegate Sub _WMPCoreEvents_CurrentMediaItemAvailableEventHandler(ByVal bstrItemName As String)
Public Delegate Sub _WMPCoreEvents_CurrentItemChangeEventHandler(ByVal pdispMedium As Object)
Public Delegate Sub _WMPCoreEvents_MediaCollectionChangeEventHandler()
Public Delegate Sub _WMPCoreEvents_MediaCollectionAttributeStringAddedEventHandler(ByVal bstrAttribName As String, ByVal bstrAttribVal As String)
Public Delegate Sub _WMPCoreEvents_MediaCollectionAttributeStringRemovedEventHandler(ByVal bstrAttribName As String, ByVal bstrAttribVal As String)
Public Delegate Sub _WMPCoreEvents_MediaCollectionAttributeStringChangedEventHandler(ByVal bstrAttribName As String, ByVal bstrOldAttribVal As String, ByVal bstrNewAttribVal As String)
Public Delegate Sub _WMPCoreEvents_PlaylistCollectionChangeEventHandler()
Public Delegate Sub _WMPCoreEvents_PlaylistCollectionPlaylistAddedEventHandler(ByVal bstrPlaylistName As String)
Public Delegate Sub _WMPCoreEvents_PlaylistCollectionPlaylistRemovedEventHandler(ByVal bstrPlaylistName As String)
Public Delegate Sub _WMPCoreEvents_PlaylistCollectionPlaylistSetAsDeletedEventHandler(ByVal bstrPlaylistName As String, ByVal varfIsDeleted As Boolean)
Public Delegate Sub _WMPCoreEvents_ModeChangeEventHandler(ByVal ModeName As String, ByVal NewValue As Boolean)
Public Delegate Sub _WMPCoreEvents_MediaErrorEventHandler(ByVal pMediaObject As Object)
Public Delegate Sub _WMPCoreEvents_OpenPlaylistSwitchEventHandler(ByVal pItem As Object)
Public Delegate Sub _WMPOCXEvents_DomainChangeEventHandler(ByVal strDomain As String)
Public Delegate Sub _WMPOCXEvents_SwitchedToPlayerApplicationEventHandler()
Public Delegate Sub _WMPOCXEvents_SwitchedToControlEventHandler()
Public Delegate Sub _WMPOCXEvents_PlayerDockedStateChangeEventHandler()
Public Delegate Sub _WMPOCXEvents_PlayerReconnectEventHandler()
Public Delegate Sub _WMPOCXEvents_ClickEventHandler(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer)
Public Delegate Sub _WMPOCXEvents_DoubleClickEventHandler(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer)
Public Delegate Sub _WMPOCXEvents_KeyDownEventHandler(ByVal nKeyCode As Short, ByVal nShiftState As Short)
Public Delegate Sub _WMPOCXEvents_KeyPressEventHandler(ByVal nKeyAscii As Short)
Public Delegate Sub _WMPOCXEvents_KeyUpEventHandler(ByVal nKeyCode As Short, ByVal nShiftState As Short)
Public Delegate Sub _WMPOCXEvents_MouseDownEventHandler(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer)
Public Delegate Sub _WMPOCXEvents_MouseMoveEventHandler(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer)
Public Delegate Sub _WMPOCXEvents_MouseUpEventHandler(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer)
Public Delegate Sub _WMPOCXEvents_DeviceConnectEventHandler(ByVal pDevice As IWMPSyncDevice)
Public Delegate Sub _WMPOCXEvents_DeviceDisconnectEventHandler(ByVal pDevice As IWMPSyncDevice)
Public Delegate Sub _WMPOCXEvents_DeviceStatusChangeEventHandler(ByVal pDevice As IWMPSyncDevice, ByVal newStatus As WMPDeviceStatus)
Public Delegate Sub _WMPOCXEvents_DeviceSyncStateChangeEventHandler(ByVal pDevice As IWMPSyncDevice, ByVal newState As WMPSyncState)
Public Delegate Sub _WMPOCXEvents_DeviceSyncErrorEventHandler(ByVal pDevice As IWMPSyncDevice, ByVal pError As Object)
Public Delegate Sub _WMPOCXEvents_CreatePartnershipCompleteEventHandler(ByVal pDevice As IWMPSyncDevice, ByVal hrResult As Integer)
Public Delegate Sub _WMPOCXEvents_DeviceEstimationEventHandler(ByVal pDevice As IWMPSyncDevice, ByVal hrResult As Integer, ByVal estimatedUsed As Long, ByVal estimatedTotal As Long)
Public Delegate Sub _WMPOCXEvents_CdromRipStateChangeEventHandler(ByVal pCdromRip As IWMPCdromRip, ByVal wmprs As WMPRipState)
Public Delegate Sub _WMPOCXEvents_CdromRipMediaErrorEventHandler(ByVal pCdromRip As IWMPCdromRip, ByVal pError As Object)
Public Delegate Sub _WMPOCXEvents_CdromBurnStateChangeEventHandler(ByVal pCdromBurn As IWMPCdromBurn, ByVal wmpbs As WMPBurnState)
Public Delegate Sub _WMPOCXEvents_CdromBurnMediaErrorEventHandler(ByVal pCdromBurn As IWMPCdromBurn, ByVal pError As Object)
Public Delegate Sub _WMPOCXEvents_CdromBurnErrorEventHandler(ByVal pCdromBurn As IWMPCdromBurn, ByVal hrError As Integer)
Public Delegate Sub _WMPOCXEvents_LibraryConnectEventHandler(ByVal pLibrary As IWMPLibrary)
Public Delegate Sub _WMPOCXEvents_LibraryDisconnectEventHandler(ByVal pLibrary As IWMPLibrary)
Public Delegate Sub _WMPOCXEvents_FolderScanStateChangeEventHandler(ByVal wmpfss As WMPFolderScanState)
Public Delegate Sub _WMPOCXEvents_StringCollectionChangeEventHandler(ByVal pdispStringCollection As Object, ByVal change As WMPStringCollectionChangeEventType, ByVal lCollectionIndex As Integer)
Public Delegate Sub _WMPOCXEvents_MediaCollectionMediaAddedEventHandler(ByVal pdispMedia As Object)
Public Delegate Sub _WMPOCXEvents_MediaCollectionMediaRemovedEventHandler(ByVal pdispMedia As Object)
Public Delegate Sub _WMPOCXEvents_OpenStateChangeEventHandler(ByVal newState As Integer)
Public Delegate Sub _WMPOCXEvents_PlayStateChangeEventHandler(ByVal newState As Integer)
Public Delegate Sub _WMPOCXEvents_AudioLanguageChangeEventHandler(ByVal LangID As Integer)
Public Delegate Sub _WMPOCXEvents_StatusChangeEventHandler()
Public Delegate Sub _WMPOCXEvents_ScriptCommandEventHandler(ByVal scType As String, ByVal Param As String)
Public Delegate Sub _WMPOCXEvents_NewStreamEventHandler()
Public Delegate Sub _WMPOCXEvents_DisconnectEventHandler(ByVal Result As Integer)
Public Delegate Sub _WMPOCXEvents_BufferingEventHandler(ByVal Start As Boolean)
Public Delegate Sub _WMPOCXEvents_ErrorEventHandler()
Public Delegate Sub _WMPOCXEvents_WarningEventHandler(ByVal WarningType As Integer, ByVal Param As Integer, ByVal Description As String)
Public Delegate Sub _WMPOCXEvents_EndOfStreamEventHandler(ByVal Result As Integer)
Public Delegate Sub _WMPOCXEvents_PositionChangeEventHandler(ByVal oldPosition As Double, ByVal newPosition As Double)
Public Delegate Sub _WMPOCXEvents_MarkerHitEventHandler(ByVal MarkerNum As Integer)
Public Delegate Sub _WMPOCXEvents_DurationUnitChangeEventHandler(ByVal newDuration As Integer)
Public Delegate Sub _WMPOCXEvents_CdromMediaChangeEventHandler(ByVal CdromNum As Integer)
Public Delegate Sub _WMPOCXEvents_PlaylistChangeEventHandler(ByVal Playlist As Object, ByVal change As WMPPlaylistChangeEventType)
Public Delegate Sub _WMPOCXEvents_CurrentPlaylistChangeEventHandler(ByVal change As WMPPlaylistChangeEventType)
Public Delegate Sub _WMPOCXEvents_CurrentPlaylistItemAvailableEventHandler(ByVal bstrItemName As String)
Public Delegate Sub _WMPOCXEvents_MediaChangeEventHandler(ByVal Item As Object)
Public Delegate Sub _WMPOCXEvents_CurrentMediaItemAvailableEventHandler(ByVal bstrItemName As String)
Public Delegate Sub _WMPOCXEvents_CurrentItemChangeEventHandler(ByVal pdispMedia As Object)
Public Delegate Sub _WMPOCXEvents_MediaCollectionChangeEventHandler()
Public Delegate Sub _WMPOCXEvents_MediaCollectionAttributeStringAddedEventHandler(ByVal bstrAttribName As String, ByVal bstrAttribVal As String)
Public Delegate Sub _WMPOCXEvents_MediaCollectionAttributeStringRemovedEventHandler(ByVal bstrAttribName As String, ByVal bstrAttribVal As String)
Public Delegate Sub _WMPOCXEvents_MediaCollectionAttributeStringChangedEventHandler(ByVal bstrAttribName As String, ByVal bstrOldAttribVal As String, ByVal bstrNewAttribVal As String)
Public Delegate Sub _WMPOCXEvents_PlaylistCollectionChangeEventHandler()
Public Delegate Sub _WMPOCXEvents_PlaylistCollectionPlaylistAddedEventHandler(ByVal bstrPlaylistName As String)
Public Delegate Sub _WMPOCXEvents_PlaylistCollectionPlaylistRemovedEventHandler(ByVal bstrPlaylistName As String)
Public Delegate Sub _WMPOCXEvents_PlaylistCollectionPlaylistSetAsDeletedEventHandler(ByVal bstrPlaylistName As String, ByVal varfIsDeleted As Boolean)
Public Delegate Sub _WMPOCXEvents_ModeChangeEventHandler(ByVal ModeName As String, ByVal NewValue As Boolean)
Public Delegate Sub _WMPOCXEvents_MediaErrorEventHandler(ByVal pMediaObject As Object)
Public Delegate Sub _WMPOCXEvents_OpenPlaylistSwitchEventHandler(ByVal pItem As Object)

''' <summary>
''' This interface is empty in the stub; the interop IWMPSyncDevice exposes device members such as
''' friendlyName, so any code reading them will not compile against this stub.
''' </summary>
Public Interface IWMPSyncDevice
End Interface

''' <summary>
''' This interface is empty here; the interop IWMPCdromRip exposes members such as startRip, stopRip
''' and ripState.
''' </summary>
Public Interface IWMPCdromRip
End Interface

''' <summary>
''' This interface is empty here; the interop IWMPCdromBurn exposes burn members such as startBurn
''' and burnState.
''' </summary>
Public Interface IWMPCdromBurn
End Interface

''' <summary>
''' This interface is empty here; the interop IWMPLibrary exposes members such as name and
''' mediaCollection.
''' </summary>
Public Interface IWMPLibrary
End Interface

''' <summary>
''' Only the zero Unknown member is defined; the interop enum names further device states, so code
''' naming any of them will not compile against this stub.
''' </summary>
Public Enum WMPDeviceStatus
    wmpdsUnknown = 0
End Enum

''' <summary>
''' Only Unknown is defined here; the interop enum also names the synchronizing and stopped states.
''' </summary>
Public Enum WMPSyncState
    wmpssUnknown = 0
End Enum

''' <summary>
''' Only Unknown is defined here; the interop enum also names ripping and stopped states.
''' </summary>
Public Enum WMPRipState
    wmprsUnknown = 0
End Enum

''' <summary>
''' Only Unknown is defined here; the interop enum names further burn states such as busy and ready.
''' </summary>
Public Enum WMPBurnState
    wmpbsUnknown = 0
End Enum

''' <summary>
''' Only Unknown is defined here; the interop enum also names scanning, updating and stopped states.
''' </summary>
Public Enum WMPFolderScanState
    wmpfssUnknown = 0
End Enum

''' <summary>
''' Only Unknown is defined here; the interop enum also names change kinds such as insert, change,
''' delete and clear.
''' </summary>
Public Enum WMPStringCollectionChangeEventType
    wmpsccetUnknown = 0
End Enum

''' <summary>
''' Only Unknown is defined here; the interop enum also names playlist change kinds such as clear,
''' move, delete, insert and append.
''' </summary>
Public Enum WMPPlaylistChangeEventType
    wmplcUnknown = 0
End Enum

End Namespace
