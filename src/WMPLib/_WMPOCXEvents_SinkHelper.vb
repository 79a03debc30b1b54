' Receives the events declared by the _WMPOCXEvents interface and passes each one on to a matching
' public delegate field. Other code stores a handler in a field such as m_PlayStateChangeDelegate.
' When the event source calls the method of the same name, that method checks the field and, if it
' is set, invokes the handler with the arguments unchanged. Events whose field is Nothing return
' at once without error. The Friend constructor starts every delegate field empty and m_dwCookie
' at zero, so a new instance forwards nothing until handlers are assigned.
Option Strict On
Option Explicit On
Namespace WMPLib
''' <summary>
''' FHidden marks the class as hidden in an exported type library. ClassInterfaceType.None stops a
''' class interface from being generated, so COM callers reach this object only through the
''' interfaces it implements, here _WMPOCXEvents.
''' </summary>
<System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)> _
<System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)> _
Public NotInheritable Class _WMPOCXEvents_SinkHelper
	Implements _WMPOCXEvents
	''' <summary>
	''' A public integer that the constructor sets to zero; no event method reads or changes it, so
	''' its value depends entirely on outside code.
	''' </summary>
	Public m_dwCookie As Integer

	''' <summary>
	''' Each delegate field pairs with the event method of the same name. The field is read at the
	''' moment the event arrives, so a new handler takes effect on the very next call, and setting
	''' the field back to Nothing silences that event again. Because the fields are public, any
	''' holder of the instance can replace them.
	''' </summary>
	Public m_DomainChangeDelegate As _WMPOCXEvents_DomainChangeEventHandler
	Public m_SwitchedToPlayerApplicationDelegate As _WMPOCXEvents_SwitchedToPlayerApplicationEventHandler
	Public m_SwitchedToControlDelegate As _WMPOCXEvents_SwitchedToControlEventHandler
	Public m_PlayerDockedStateChangeDelegate As _WMPOCXEvents_PlayerDockedStateChangeEventHandler
	Public m_PlayerReconnectDelegate As _WMPOCXEvents_PlayerReconnectEventHandler
	Public m_ClickDelegate As _WMPOCXEvents_ClickEventHandler
	Public m_DoubleClickDelegate As _WMPOCXEvents_DoubleClickEventHandler
	Public m_KeyDownDelegate As _WMPOCXEvents_KeyDownEventHandler
	Public m_KeyPressDelegate As _WMPOCXEvents_KeyPressEventHandler
	Public m_KeyUpDelegate As _WMPOCXEvents_KeyUpEventHandler
	Public m_MouseDownDelegate As _WMPOCXEvents_MouseDownEventHandler
	Public m_MouseMoveDelegate As _WMPOCXEvents_MouseMoveEventHandler
	Public m_MouseUpDelegate As _WMPOCXEvents_MouseUpEventHandler
	Public m_DeviceConnectDelegate As _WMPOCXEvents_DeviceConnectEventHandler
	Public m_DeviceDisconnectDelegate As _WMPOCXEvents_DeviceDisconnectEventHandler
	Public m_DeviceStatusChangeDelegate As _WMPOCXEvents_DeviceStatusChangeEventHandler
	Public m_DeviceSyncStateChangeDelegate As _WMPOCXEvents_DeviceSyncStateChangeEventHandler
	Public m_DeviceSyncErrorDelegate As _WMPOCXEvents_DeviceSyncErrorEventHandler
	Public m_CreatePartnershipCompleteDelegate As _WMPOCXEvents_CreatePartnershipCompleteEventHandler
	Public m_DeviceEstimationDelegate As _WMPOCXEvents_DeviceEstimationEventHandler
	Public m_CdromRipStateChangeDelegate As _WMPOCXEvents_CdromRipStateChangeEventHandler
	Public m_CdromRipMediaErrorDelegate As _WMPOCXEvents_CdromRipMediaErrorEventHandler
	Public m_CdromBurnStateChangeDelegate As _WMPOCXEvents_CdromBurnStateChangeEventHandler
	Public m_CdromBurnMediaErrorDelegate As _WMPOCXEvents_CdromBurnMediaErrorEventHandler
	Public m_CdromBurnErrorDelegate As _WMPOCXEvents_CdromBurnErrorEventHandler
	Public m_LibraryConnectDelegate As _WMPOCXEvents_LibraryConnectEventHandler
	Public m_LibraryDisconnectDelegate As _WMPOCXEvents_LibraryDisconnectEventHandler
	Public m_FolderScanStateChangeDelegate As _WMPOCXEvents_FolderScanStateChangeEventHandler
	Public m_StringCollectionChangeDelegate As _WMPOCXEvents_StringCollectionChangeEventHandler
	Public m_MediaCollectionMediaAddedDelegate As _WMPOCXEvents_MediaCollectionMediaAddedEventHandler
	Public m_MediaCollectionMediaRemovedDelegate As _WMPOCXEvents_MediaCollectionMediaRemovedEventHandler
	''' <summary>
	''' OpenStateChange and PlayStateChange hand their handlers a plain Integer state, not an
	''' enumeration, so any mapping to named states is left to the handler.
	''' </summary>
	Public m_OpenStateChangeDelegate As _WMPOCXEvents_OpenStateChangeEventHandler
	Public m_PlayStateChangeDelegate As _WMPOCXEvents_PlayStateChangeEventHandler
	Public m_AudioLanguageChangeDelegate As _WMPOCXEvents_AudioLanguageChangeEventHandler
	Public m_StatusChangeDelegate As _WMPOCXEvents_StatusChangeEventHandler
	Public m_ScriptCommandDelegate As _WMPOCXEvents_ScriptCommandEventHandler
	Public m_NewStreamDelegate As _WMPOCXEvents_NewStreamEventHandler
	Public m_DisconnectDelegate As _WMPOCXEvents_DisconnectEventHandler
	Public m_BufferingDelegate As _WMPOCXEvents_BufferingEventHandler
	Public m_ErrorDelegate As _WMPOCXEvents_ErrorEventHandler
	Public m_WarningDelegate As _WMPOCXEvents_WarningEventHandler
	Public m_EndOfStreamDelegate As _WMPOCXEvents_EndOfStreamEventHandler
	Public m_PositionChangeDelegate As _WMPOCXEvents_PositionChangeEventHandler
	Public m_MarkerHitDelegate As _WMPOCXEvents_MarkerHitEventHandler
	Public m_DurationUnitChangeDelegate As _WMPOCXEvents_DurationUnitChangeEventHandler
	Public m_CdromMediaChangeDelegate As _WMPOCXEvents_CdromMediaChangeEventHandler
	Public m_PlaylistChangeDelegate As _WMPOCXEvents_PlaylistChangeEventHandler
	Public m_CurrentPlaylistChangeDelegate As _WMPOCXEvents_CurrentPlaylistChangeEventHandler
	Public m_CurrentPlaylistItemAvailableDelegate As _WMPOCXEvents_CurrentPlaylistItemAvailableEventHandler
	Public m_MediaChangeDelegate As _WMPOCXEvents_MediaChangeEventHandler
	Public m_CurrentMediaItemAvailableDelegate As _WMPOCXEvents_CurrentMediaItemAvailableEventHandler
	Public m_CurrentItemChangeDelegate As _WMPOCXEvents_CurrentItemChangeEventHandler
	Public m_MediaCollectionChangeDelegate As _WMPOCXEvents_MediaCollectionChangeEventHandler
	Public m_MediaCollectionAttributeStringAddedDelegate As _WMPOCXEvents_MediaCollectionAttributeStringAddedEventHandler
	Public m_MediaCollectionAttributeStringRemovedDelegate As _WMPOCXEvents_MediaCollectionAttributeStringRemovedEventHandler
	Public m_MediaCollectionAttributeStringChangedDelegate As _WMPOCXEvents_MediaCollectionAttributeStringChangedEventHandler
	Public m_PlaylistCollectionChangeDelegate As _WMPOCXEvents_PlaylistCollectionChangeEventHandler
	Public m_PlaylistCollectionPlaylistAddedDelegate As _WMPOCXEvents_PlaylistCollectionPlaylistAddedEventHandler
	Public m_PlaylistCollectionPlaylistRemovedDelegate As _WMPOCXEvents_PlaylistCollectionPlaylistRemovedEventHandler
	Public m_PlaylistCollectionPlaylistSetAsDeletedDelegate As _WMPOCXEvents_PlaylistCollectionPlaylistSetAsDeletedEventHandler
	Public m_ModeChangeDelegate As _WMPOCXEvents_ModeChangeEventHandler
	Public m_MediaErrorDelegate As _WMPOCXEvents_MediaErrorEventHandler
	Public m_OpenPlaylistSwitchDelegate As _WMPOCXEvents_OpenPlaylistSwitchEventHandler

	''' <summary>
	''' The test for Nothing is what makes an unassigned event harmless: with no handler the call
	''' simply returns. The string is passed through unchanged, including when it is Nothing.
	''' </summary>
	Public Sub DomainChange(ByVal strDomain As String) Implements _WMPOCXEvents.DomainChange
		If Not (m_DomainChangeDelegate Is Nothing) Then
			' If the field holds a combined delegate, Invoke calls each handler in turn. An
			' exception from one handler stops the rest and propagates out of this method to
			' whoever raised the event.
			m_DomainChangeDelegate.Invoke(strDomain)
		End If
	End Sub

	''' <summary>
	''' Parameterless events tell the handler only that the event happened. Any details the handler
	''' needs must be read from other objects, not from this call.
	''' </summary>
	Public Sub SwitchedToPlayerApplication() Implements _WMPOCXEvents.SwitchedToPlayerApplication
		If Not (m_SwitchedToPlayerApplicationDelegate Is Nothing) Then
			m_SwitchedToPlayerApplicationDelegate.Invoke()
		End If
	End Sub

	Public Sub SwitchedToControl() Implements _WMPOCXEvents.SwitchedToControl
		If Not (m_SwitchedToControlDelegate Is Nothing) Then
			m_SwitchedToControlDelegate.Invoke()
		End If
	End Sub

	Public Sub PlayerDockedStateChange() Implements _WMPOCXEvents.PlayerDockedStateChange
		If Not (m_PlayerDockedStateChangeDelegate Is Nothing) Then
			m_PlayerDockedStateChangeDelegate.Invoke()
		End If
	End Sub

	Public Sub PlayerReconnect() Implements _WMPOCXEvents.PlayerReconnect
		If Not (m_PlayerReconnectDelegate Is Nothing) Then
			m_PlayerReconnectDelegate.Invoke()
		End If
	End Sub

	''' <summary>
	''' The four values reach the handler exactly as received, with no conversion or range check.
	''' For example, Click(1, 0, 10, 20) with a handler set calls it with 1, 0, 10, 20; with
	''' m_ClickDelegate set to Nothing the same call does nothing.
	''' </summary>
	Public Sub Click(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer) Implements _WMPOCXEvents.Click
		If Not (m_ClickDelegate Is Nothing) Then
			m_ClickDelegate.Invoke(nButton, nShiftState, fX, fY)
		End If
	End Sub

	Public Sub DoubleClick(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer) Implements _WMPOCXEvents.DoubleClick
		If Not (m_DoubleClickDelegate Is Nothing) Then
			m_DoubleClickDelegate.Invoke(nButton, nShiftState, fX, fY)
		End If
	End Sub

	''' <summary>
	''' KeyDown and KeyUp forward both a key code and a shift state, while KeyPress below forwards
	''' only a single Short, so a handler shared between them needs different signatures.
	''' </summary>
	Public Sub KeyDown(ByVal nKeyCode As Short, ByVal nShiftState As Short) Implements _WMPOCXEvents.KeyDown
		If Not (m_KeyDownDelegate Is Nothing) Then
			m_KeyDownDelegate.Invoke(nKeyCode, nShiftState)
		End If
	End Sub

	Public Sub KeyPress(ByVal nKeyAscii As Short) Implements _WMPOCXEvents.KeyPress
		If Not (m_KeyPressDelegate Is Nothing) Then
			m_KeyPressDelegate.Invoke(nKeyAscii)
		End If
	End Sub

	Public Sub KeyUp(ByVal nKeyCode As Short, ByVal nShiftState As Short) Implements _WMPOCXEvents.KeyUp
		If Not (m_KeyUpDelegate Is Nothing) Then
			m_KeyUpDelegate.Invoke(nKeyCode, nShiftState)
		End If
	End Sub

	Public Sub MouseDown(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer) Implements _WMPOCXEvents.MouseDown
		If Not (m_MouseDownDelegate Is Nothing) Then
			m_MouseDownDelegate.Invoke(nButton, nShiftState, fX, fY)
		End If
	End Sub

	''' <summary>
	''' Handlers run synchronously inside this call, so the event source does not continue until the
	''' handler returns. For frequently raised events such as mouse movement, slow handlers delay
	''' the source directly.
	''' </summary>
	Public Sub MouseMove(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer) Implements _WMPOCXEvents.MouseMove
		If Not (m_MouseMoveDelegate Is Nothing) Then
			m_MouseMoveDelegate.Invoke(nButton, nShiftState, fX, fY)
		End If
	End Sub

	Public Sub MouseUp(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer) Implements _WMPOCXEvents.MouseUp
		If Not (m_MouseUpDelegate Is Nothing) Then
			m_MouseUpDelegate.Invoke(nButton, nShiftState, fX, fY)
		End If
	End Sub

	''' <summary>
	''' The device object is passed by reference as received; this method neither holds on to it nor
	''' releases it, so its lifetime is up to the handler and the event source.
	''' </summary>
	Public Sub DeviceConnect(ByVal pDevice As IWMPSyncDevice) Implements _WMPOCXEvents.DeviceConnect
		If Not (m_DeviceConnectDelegate Is Nothing) Then
			m_DeviceConnectDelegate.Invoke(pDevice)
		End If
	End Sub

	Public Sub DeviceDisconnect(ByVal pDevice As IWMPSyncDevice) Implements _WMPOCXEvents.DeviceDisconnect
		If Not (m_DeviceDisconnectDelegate Is Nothing) Then
			m_DeviceDisconnectDelegate.Invoke(pDevice)
		End If
	End Sub

	Public Sub DeviceStatusChange(ByVal pDevice As IWMPSyncDevice, ByVal newStatus As WMPDeviceStatus) Implements _WMPOCXEvents.DeviceStatusChange
		If Not (m_DeviceStatusChangeDelegate Is Nothing) Then
			m_DeviceStatusChangeDelegate.Invoke(pDevice, newStatus)
		End If
	End Sub

	Public Sub DeviceSyncStateChange(ByVal pDevice As IWMPSyncDevice, ByVal newState As WMPSyncState) Implements _WMPOCXEvents.DeviceSyncStateChange
		If Not (m_DeviceSyncStateChangeDelegate Is Nothing) Then
			m_DeviceSyncStateChangeDelegate.Invoke(pDevice, newState)
		End If
	End Sub

	''' <summary>
	''' pError arrives typed as Object and is forwarded without a cast. Handlers must convert it
	''' themselves, and under Option Strict On that conversion has to be explicit.
	''' </summary>
	Public Sub DeviceSyncError(ByVal pDevice As IWMPSyncDevice, ByVal pError As Object) Implements _WMPOCXEvents.DeviceSyncError
		If Not (m_DeviceSyncErrorDelegate Is Nothing) Then
			m_DeviceSyncErrorDelegate.Invoke(pDevice, pError)
		End If
	End Sub

	''' <summary>
	''' hrResult is an Integer status passed on without inspection. This method treats success and
	''' failure alike, so the handler must check the value itself.
	''' </summary>
	Public Sub CreatePartnershipComplete(ByVal pDevice As IWMPSyncDevice, ByVal hrResult As Integer) Implements _WMPOCXEvents.CreatePartnershipComplete
		If Not (m_CreatePartnershipCompleteDelegate Is Nothing) Then
			m_CreatePartnershipCompleteDelegate.Invoke(pDevice, hrResult)
		End If
	End Sub

	''' <summary>
	''' estimatedUsed and estimatedTotal are 64-bit Long values, so sizes beyond the Integer range
	''' pass through intact. For example, 5000000000 and 8000000000 reach the handler unchanged, and
	''' any ratio the handler derives from them should be computed without narrowing to Integer.
	''' </summary>
	Public Sub DeviceEstimation(ByVal pDevice As IWMPSyncDevice, ByVal hrResult As Integer, ByVal estimatedUsed As Long, ByVal estimatedTotal As Long) Implements _WMPOCXEvents.DeviceEstimation
		If Not (m_DeviceEstimationDelegate Is Nothing) Then
			m_DeviceEstimationDelegate.Invoke(pDevice, hrResult, estimatedUsed, estimatedTotal)
		End If
	End Sub

	Public Sub CdromRipStateChange(ByVal pCdromRip As IWMPCdromRip, ByVal wmprs As WMPRipState) Implements _WMPOCXEvents.CdromRipStateChange
		If Not (m_CdromRipStateChangeDelegate Is Nothing) Then
			m_CdromRipStateChangeDelegate.Invoke(pCdromRip, wmprs)
		End If
	End Sub

	Public Sub CdromRipMediaError(ByVal pCdromRip As IWMPCdromRip, ByVal pError As Object) Implements _WMPOCXEvents.CdromRipMediaError
		If Not (m_CdromRipMediaErrorDelegate Is Nothing) Then
			m_CdromRipMediaErrorDelegate.Invoke(pCdromRip, pError)
		End If
	End Sub

	Public Sub CdromBurnStateChange(ByVal pCdromBurn As IWMPCdromBurn, ByVal wmpbs As WMPBurnState) Implements _WMPOCXEvents.CdromBurnStateChange
		If Not (m_CdromBurnStateChangeDelegate Is Nothing) Then
			m_CdromBurnStateChangeDelegate.Invoke(pCdromBurn, wmpbs)
		End If
	End Sub

	Public Sub CdromBurnMediaError(ByVal pCdromBurn As IWMPCdromBurn, ByVal pError As Object) Implements _WMPOCXEvents.CdromBurnMediaError
		If Not (m_CdromBurnMediaErrorDelegate Is Nothing) Then
			m_CdromBurnMediaErrorDelegate.Invoke(pCdromBurn, pError)
		End If
	End Sub

	''' <summary>
	''' Unlike CdromBurnMediaError, which forwards an error object, this event forwards only an
	''' Integer error code, so handlers for the two take different parameter types.
	''' </summary>
	Public Sub CdromBurnError(ByVal pCdromBurn As IWMPCdromBurn, ByVal hrError As Integer) Implements _WMPOCXEvents.CdromBurnError
		If Not (m_CdromBurnErrorDelegate Is Nothing) Then
			m_CdromBurnErrorDelegate.Invoke(pCdromBurn, hrError)
		End If
	End Sub

	Public Sub LibraryConnect(ByVal pLibrary As IWMPLibrary) Implements _WMPOCXEvents.LibraryConnect
		If Not (m_LibraryConnectDelegate Is Nothing) Then
			m_LibraryConnectDelegate.Invoke(pLibrary)
		End If
	End Sub

	Public Sub LibraryDisconnect(ByVal pLibrary As IWMPLibrary) Implements _WMPOCXEvents.LibraryDisconnect
		If Not (m_LibraryDisconnectDelegate Is Nothing) Then
			m_LibraryDisconnectDelegate.Invoke(pLibrary)
		End If
	End Sub

	''' <summary>
	''' The folder scan state is forwarded as the WMPFolderScanState enumeration value, without
	''' validation, so a value outside the declared members would still reach the handler.
	''' </summary>
	Public Sub FolderScanStateChange(ByVal wmpfss As WMPFolderScanState) Implements _WMPOCXEvents.FolderScanStateChange
		If Not (m_FolderScanStateChangeDelegate Is Nothing) Then
			m_FolderScanStateChangeDelegate.Invoke(wmpfss)
		End If
	End Sub

	''' <summary>
	''' Argument order matters: the collection object comes first, then the kind of change, then the
	''' index. Handlers with a matching delegate signature receive them in exactly that order.
	''' </summary>
	Public Sub StringCollectionChange(ByVal pdispStringCollection As Object, ByVal change As WMPStringCollectionChangeEventType, ByVal lCollectionIndex As Integer) Implements _WMPOCXEvents.StringCollectionChange
		If Not (m_StringCollectionChangeDelegate Is Nothing) Then
			m_StringCollectionChangeDelegate.Invoke(pdispStringCollection, change, lCollectionIndex)
		End If
	End Sub

	Public Sub MediaCollectionMediaAdded(ByVal pdispMedia As Object) Implements _WMPOCXEvents.MediaCollectionMediaAdded
		If Not (m_MediaCollectionMediaAddedDelegate Is Nothing) Then
			m_MediaCollectionMediaAddedDelegate.Invoke(pdispMedia)
		End If
	End Sub

	Public Sub MediaCollectionMediaRemoved(ByVal pdispMedia As Object) Implements _WMPOCXEvents.MediaCollectionMediaRemoved
		If Not (m_MediaCollectionMediaRemovedDelegate Is Nothing) Then
			m_MediaCollectionMediaRemovedDelegate.Invoke(pdispMedia)
		End If
	End Sub

	''' <summary>
	''' The state arrives as an Integer and is forwarded unchanged, so any interpretation of the
	''' number belongs to the handler.
	''' </summary>
	Public Sub OpenStateChange(ByVal newState As Integer) Implements _WMPOCXEvents.OpenStateChange
		If Not (m_OpenStateChangeDelegate Is Nothing) Then
			m_OpenStateChangeDelegate.Invoke(newState)
		End If
	End Sub

	Public Sub PlayStateChange(ByVal newState As Integer) Implements _WMPOCXEvents.PlayStateChange
		If Not (m_PlayStateChangeDelegate Is Nothing) Then
			m_PlayStateChangeDelegate.Invoke(newState)
		End If
	End Sub

	Public Sub AudioLanguageChange(ByVal LangID As Integer) Implements _WMPOCXEvents.AudioLanguageChange
		If Not (m_AudioLanguageChangeDelegate Is Nothing) Then
			m_AudioLanguageChangeDelegate.Invoke(LangID)
		End If
	End Sub

	Public Sub StatusChange() Implements _WMPOCXEvents.StatusChange
		If Not (m_StatusChangeDelegate Is Nothing) Then
			m_StatusChangeDelegate.Invoke()
		End If
	End Sub

	''' <summary>
	''' Both strings go to the handler in the same order as received: the type first, then the
	''' parameter. Swapping them in a handler signature would still compile, because both are
	''' String.
	''' </summary>
	Public Sub ScriptCommand(ByVal scType As String, ByVal Param As String) Implements _WMPOCXEvents.ScriptCommand
		If Not (m_ScriptCommandDelegate Is Nothing) Then
			m_ScriptCommandDelegate.Invoke(scType, Param)
		End If
	End Sub

	Public Sub NewStream() Implements _WMPOCXEvents.NewStream
		If Not (m_NewStreamDelegate Is Nothing) Then
			m_NewStreamDelegate.Invoke()
		End If
	End Sub

	''' <summary>
	''' Disconnect and EndOfStream both carry a single Integer Result and are otherwise identical in
	''' shape, so a handler can tell them apart only by which field it was stored in.
	''' </summary>
	Public Sub Disconnect(ByVal Result As Integer) Implements _WMPOCXEvents.Disconnect
		If Not (m_DisconnectDelegate Is Nothing) Then
			m_DisconnectDelegate.Invoke(Result)
		End If
	End Sub

	''' <summary>
	''' Start is forwarded as a Boolean, so one handler receives both the beginning and the end of
	''' buffering and must branch on the value.
	''' </summary>
	Public Sub Buffering(ByVal Start As Boolean) Implements _WMPOCXEvents.Buffering
		If Not (m_BufferingDelegate Is Nothing) Then
			m_BufferingDelegate.Invoke(Start)
		End If
	End Sub

	''' <summary>
	''' The name is bracketed because Error is a reserved word in Visual Basic. The Implements
	''' clause still binds it to the interface member named Error.
	''' </summary>
	Public Sub [Error]() Implements _WMPOCXEvents.Error
		If Not (m_ErrorDelegate Is Nothing) Then
			m_ErrorDelegate.Invoke()
		End If
	End Sub

	''' <summary>
	''' The three values are forwarded in declaration order: the Integer warning type, the Integer
	''' parameter, and the description string.
	''' </summary>
	Public Sub Warning(ByVal WarningType As Integer, ByVal Param As Integer, ByVal Description As String) Implements _WMPOCXEvents.Warning
		If Not (m_WarningDelegate Is Nothing) Then
			m_WarningDelegate.Invoke(WarningType, Param, Description)
		End If
	End Sub

	Public Sub EndOfStream(ByVal Result As Integer) Implements _WMPOCXEvents.EndOfStream
		If Not (m_EndOfStreamDelegate Is Nothing) Then
			m_EndOfStreamDelegate.Invoke(Result)
		End If
	End Sub

	''' <summary>
	''' Positions are Doubles and the old value always comes before the new one. For example, a jump
	''' from 12.5 to 30.0 reaches the handler as (12.5, 30.0), so the handler can compute the
	''' distance as 17.5.
	''' </summary>
	Public Sub PositionChange(ByVal oldPosition As Double, ByVal newPosition As Double) Implements _WMPOCXEvents.PositionChange
		If Not (m_PositionChangeDelegate Is Nothing) Then
			m_PositionChangeDelegate.Invoke(oldPosition, newPosition)
		End If
	End Sub

	Public Sub MarkerHit(ByVal MarkerNum As Integer) Implements _WMPOCXEvents.MarkerHit
		If Not (m_MarkerHitDelegate Is Nothing) Then
			m_MarkerHitDelegate.Invoke(MarkerNum)
		End If
	End Sub

	Public Sub DurationUnitChange(ByVal newDuration As Integer) Implements _WMPOCXEvents.DurationUnitChange
		If Not (m_DurationUnitChangeDelegate Is Nothing) Then
			m_DurationUnitChangeDelegate.Invoke(newDuration)
		End If
	End Sub

	Public Sub CdromMediaChange(ByVal CdromNum As Integer) Implements _WMPOCXEvents.CdromMediaChange
		If Not (m_CdromMediaChangeDelegate Is Nothing) Then
			m_CdromMediaChangeDelegate.Invoke(CdromNum)
		End If
	End Sub

	''' <summary>
	''' The playlist arrives as an untyped Object alongside a typed change kind.
	''' CurrentPlaylistChange below carries only the change kind, because it refers to the current
	''' playlist.
	''' </summary>
	Public Sub PlaylistChange(ByVal Playlist As Object, ByVal change As WMPPlaylistChangeEventType) Implements _WMPOCXEvents.PlaylistChange
		If Not (m_PlaylistChangeDelegate Is Nothing) Then
			m_PlaylistChangeDelegate.Invoke(Playlist, change)
		End If
	End Sub

	Public Sub CurrentPlaylistChange(ByVal change As WMPPlaylistChangeEventType) Implements _WMPOCXEvents.CurrentPlaylistChange
		If Not (m_CurrentPlaylistChangeDelegate Is Nothing) Then
			m_CurrentPlaylistChangeDelegate.Invoke(change)
		End If
	End Sub

	Public Sub CurrentPlaylistItemAvailable(ByVal bstrItemName As String) Implements _WMPOCXEvents.CurrentPlaylistItemAvailable
		If Not (m_CurrentPlaylistItemAvailableDelegate Is Nothing) Then
			m_CurrentPlaylistItemAvailableDelegate.Invoke(bstrItemName)
		End If
	End Sub

	Public Sub MediaChange(ByVal Item As Object) Implements _WMPOCXEvents.MediaChange
		If Not (m_MediaChangeDelegate Is Nothing) Then
			m_MediaChangeDelegate.Invoke(Item)
		End If
	End Sub

	Public Sub CurrentMediaItemAvailable(ByVal bstrItemName As String) Implements _WMPOCXEvents.CurrentMediaItemAvailable
		If Not (m_CurrentMediaItemAvailableDelegate Is Nothing) Then
			m_CurrentMediaItemAvailableDelegate.Invoke(bstrItemName)
		End If
	End Sub

	Public Sub CurrentItemChange(ByVal pdispMedia As Object) Implements _WMPOCXEvents.CurrentItemChange
		If Not (m_CurrentItemChangeDelegate Is Nothing) Then
			m_CurrentItemChangeDelegate.Invoke(pdispMedia)
		End If
	End Sub

	Public Sub MediaCollectionChange() Implements _WMPOCXEvents.MediaCollectionChange
		If Not (m_MediaCollectionChangeDelegate Is Nothing) Then
			m_MediaCollectionChangeDelegate.Invoke()
		End If
	End Sub

	Public Sub MediaCollectionAttributeStringAdded(ByVal bstrAttribName As String, ByVal bstrAttribVal As String) Implements _WMPOCXEvents.MediaCollectionAttributeStringAdded
		If Not (m_MediaCollectionAttributeStringAddedDelegate Is Nothing) Then
			m_MediaCollectionAttributeStringAddedDelegate.Invoke(bstrAttribName, bstrAttribVal)
		End If
	End Sub

	Public Sub MediaCollectionAttributeStringRemoved(ByVal bstrAttribName As String, ByVal bstrAttribVal As String) Implements _WMPOCXEvents.MediaCollectionAttributeStringRemoved
		If Not (m_MediaCollectionAttributeStringRemovedDelegate Is Nothing) Then
			m_MediaCollectionAttributeStringRemovedDelegate.Invoke(bstrAttribName, bstrAttribVal)
		End If
	End Sub

	''' <summary>
	''' The attribute name comes first, followed by the old value and then the new value. All three
	''' are strings, so a handler that swaps old and new in its own signature still compiles but
	''' reverses their meaning.
	''' </summary>
	Public Sub MediaCollectionAttributeStringChanged(ByVal bstrAttribName As String, ByVal bstrOldAttribVal As String, ByVal bstrNewAttribVal As String) Implements _WMPOCXEvents.MediaCollectionAttributeStringChanged
		If Not (m_MediaCollectionAttributeStringChangedDelegate Is Nothing) Then
			m_MediaCollectionAttributeStringChangedDelegate.Invoke(bstrAttribName, bstrOldAttribVal, bstrNewAttribVal)
		End If
	End Sub

	Public Sub PlaylistCollectionChange() Implements _WMPOCXEvents.PlaylistCollectionChange
		If Not (m_PlaylistCollectionChangeDelegate Is Nothing) Then
			m_PlaylistCollectionChangeDelegate.Invoke()
		End If
	End Sub

	Public Sub PlaylistCollectionPlaylistAdded(ByVal bstrPlaylistName As String) Implements _WMPOCXEvents.PlaylistCollectionPlaylistAdded
		If Not (m_PlaylistCollectionPlaylistAddedDelegate Is Nothing) Then
			m_PlaylistCollectionPlaylistAddedDelegate.Invoke(bstrPlaylistName)
		End If
	End Sub

	Public Sub PlaylistCollectionPlaylistRemoved(ByVal bstrPlaylistName As String) Implements _WMPOCXEvents.PlaylistCollectionPlaylistRemoved
		If Not (m_PlaylistCollectionPlaylistRemovedDelegate Is Nothing) Then
			m_PlaylistCollectionPlaylistRemovedDelegate.Invoke(bstrPlaylistName)
		End If
	End Sub

	''' <summary>
	''' varfIsDeleted is forwarded as a Boolean, so the same event reports both marking a playlist
	''' deleted and clearing that mark.
	''' </summary>
	Public Sub PlaylistCollectionPlaylistSetAsDeleted(ByVal bstrPlaylistName As String, ByVal varfIsDeleted As Boolean) Implements _WMPOCXEvents.PlaylistCollectionPlaylistSetAsDeleted
		If Not (m_PlaylistCollectionPlaylistSetAsDeletedDelegate Is Nothing) Then
			m_PlaylistCollectionPlaylistSetAsDeletedDelegate.Invoke(bstrPlaylistName, varfIsDeleted)
		End If
	End Sub

	Public Sub ModeChange(ByVal ModeName As String, ByVal NewValue As Boolean) Implements _WMPOCXEvents.ModeChange
		If Not (m_ModeChangeDelegate Is Nothing) Then
			m_ModeChangeDelegate.Invoke(ModeName, NewValue)
		End If
	End Sub

	Public Sub MediaError(ByVal pMediaObject As Object) Implements _WMPOCXEvents.MediaError
		If Not (m_MediaErrorDelegate Is Nothing) Then
			m_MediaErrorDelegate.Invoke(pMediaObject)
		End If
	End Sub

	''' <summary>
	''' pItem is forwarded as an untyped Object, with the same cast requirement as the other
	''' Object-typed events.
	''' </summary>
	Public Sub OpenPlaylistSwitch(ByVal pItem As Object) Implements _WMPOCXEvents.OpenPlaylistSwitch
		If Not (m_OpenPlaylistSwitchDelegate Is Nothing) Then
			m_OpenPlaylistSwitchDelegate.Invoke(pItem)
		End If
	End Sub


	''' <summary>
	''' Friend limits construction to code in the same assembly, so outside callers can obtain an
	''' instance only through that code.
	''' </summary>
	Friend Sub New()
		' The cookie starts at zero, and this class never changes it afterwards.
		m_dwCookie = 0
		' Every handler starts as Nothing, which keeps each event method on its do-nothing path
		' until a handler is stored.
		m_DomainChangeDelegate = Nothing
		m_SwitchedToPlayerApplicationDelegate = Nothing
		m_SwitchedToControlDelegate = Nothing
		m_PlayerDockedStateChangeDelegate = Nothing
		m_PlayerReconnectDelegate = Nothing
		m_ClickDelegate = Nothing
		m_DoubleClickDelegate = Nothing
		m_KeyDownDelegate = Nothing
		m_KeyPressDelegate = Nothing
		m_KeyUpDelegate = Nothing
		m_MouseDownDelegate = Nothing
		m_MouseMoveDelegate = Nothing
		m_MouseUpDelegate = Nothing
		m_DeviceConnectDelegate = Nothing
		m_DeviceDisconnectDelegate = Nothing
		m_DeviceStatusChangeDelegate = Nothing
		m_DeviceSyncStateChangeDelegate = Nothing
		m_DeviceSyncErrorDelegate = Nothing
		m_CreatePartnershipCompleteDelegate = Nothing
		m_DeviceEstimationDelegate = Nothing
		m_CdromRipStateChangeDelegate = Nothing
		m_CdromRipMediaErrorDelegate = Nothing
		m_CdromBurnStateChangeDelegate = Nothing
		m_CdromBurnMediaErrorDelegate = Nothing
		m_CdromBurnErrorDelegate = Nothing
		m_LibraryConnectDelegate = Nothing
		m_LibraryDisconnectDelegate = Nothing
		m_FolderScanStateChangeDelegate = Nothing
		m_StringCollectionChangeDelegate = Nothing
		m_MediaCollectionMediaAddedDelegate = Nothing
		m_MediaCollectionMediaRemovedDelegate = Nothing
		m_OpenStateChangeDelegate = Nothing
		m_PlayStateChangeDelegate = Nothing
		m_AudioLanguageChangeDelegate = Nothing
		m_StatusChangeDelegate = Nothing
		m_ScriptCommandDelegate = Nothing
		m_NewStreamDelegate = Nothing
		m_DisconnectDelegate = Nothing
		m_BufferingDelegate = Nothing
		m_ErrorDelegate = Nothing
		m_WarningDelegate = Nothing
		m_EndOfStreamDelegate = Nothing
		m_PositionChangeDelegate = Nothing
		m_MarkerHitDelegate = Nothing
		m_DurationUnitChangeDelegate = Nothing
		m_CdromMediaChangeDelegate = Nothing
		m_PlaylistChangeDelegate = Nothing
		m_CurrentPlaylistChangeDelegate = Nothing
		m_CurrentPlaylistItemAvailableDelegate = Nothing
		m_MediaChangeDelegate = Nothing
		m_CurrentMediaItemAvailableDelegate = Nothing
		m_CurrentItemChangeDelegate = Nothing
		m_MediaCollectionChangeDelegate = Nothing
		m_MediaCollectionAttributeStringAddedDelegate = Nothing
		m_MediaCollectionAttributeStringRemovedDelegate = Nothing
		m_MediaCollectionAttributeStringChangedDelegate = Nothing
		m_PlaylistCollectionChangeDelegate = Nothing
		m_PlaylistCollectionPlaylistAddedDelegate = Nothing
		m_PlaylistCollectionPlaylistRemovedDelegate = Nothing
		m_PlaylistCollectionPlaylistSetAsDeletedDelegate = Nothing
		m_ModeChangeDelegate = Nothing
		m_MediaErrorDelegate = Nothing
		m_OpenPlaylistSwitchDelegate = Nothing
	End Sub

End Class
End Namespace
