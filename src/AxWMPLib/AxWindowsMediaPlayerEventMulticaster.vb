' Receives each callback of the player's _WMPOCXEvents interface and re-raises it as an event on
' the AxWindowsMediaPlayer held in parent. Every handler takes the same two steps: it wraps the
' incoming arguments in a new event-args object, then calls the matching RaiseOn method on parent,
' passing parent itself as the sender. The only state is the parent reference, set once by the
' constructor, so callbacks may arrive in any order and each call stands alone. Callbacks that
' carry no data are forwarded with a fresh System.EventArgs.
Imports System.Runtime.InteropServices

Namespace AxWMPLib

''' <summary>
''' ClassInterfaceType.None stops interop from exposing an automatic class interface, so outside
''' callers reach this object only through the _WMPOCXEvents interface it implements. Adding public
''' members here does not make them callable through that interface.
''' </summary>
<ClassInterface(ClassInterfaceType.None)> _
Public Class AxWindowsMediaPlayerEventMulticaster
    Implements WMPLib._WMPOCXEvents

    ''' <summary>
    ''' This is the control that every event is re-raised on and reported as the sender. It is
    ''' assigned only in the constructor. Every handler dereferences it without a check, so a
    ''' Nothing value makes each callback fail with a NullReferenceException.
    ''' </summary>
    Private parent As AxWindowsMediaPlayer


    ''' <summary>
    ''' Binds the sink to one control. The field holds a reference to that control, so the control
    ''' stays reachable for as long as this sink is referenced.
    ''' </summary>
    Public Sub New(ByVal parent As AxWindowsMediaPlayer)
        MyBase.New()
        Me.parent = parent
    End Sub

    ''' <summary>
    ''' Each handler is Overridable. A derived sink can inspect or replace the arguments before
    ''' calling MyBase, or stop the event from reaching parent by not calling it. The domain string
    ''' goes to the args constructor without any validation here.
    ''' </summary>
    Public Overridable Sub DomainChange(ByVal strDomain As String) Implements WMPLib._WMPOCXEvents.DomainChange
        Dim eventArgs As New _WMPOCXEvents_DomainChangeEvent(strDomain)
        ' The sender is parent, not Me, so subscribers see the control as the origin and never see
        ' this sink. An exception thrown while raising is not caught here and leaves this method
        ' toward whoever invoked the callback.
        parent.RaiseOnDomainChange(parent, eventArgs)
    End Sub

    Public Overridable Sub SwitchedToPlayerApplication() Implements WMPLib._WMPOCXEvents.SwitchedToPlayerApplication
        ' This callback has no parameters, so the plain EventArgs carries nothing beyond the
        ' sender.
        Dim eventArgs As New System.EventArgs()
        parent.RaiseOnSwitchedToPlayerApplication(parent, eventArgs)
    End Sub

    Public Overridable Sub SwitchedToControl() Implements WMPLib._WMPOCXEvents.SwitchedToControl
        Dim eventArgs As New System.EventArgs()
        parent.RaiseOnSwitchedToControl(parent, eventArgs)
    End Sub

    Public Overridable Sub PlayerDockedStateChange() Implements WMPLib._WMPOCXEvents.PlayerDockedStateChange
        Dim eventArgs As New System.EventArgs()
        parent.RaiseOnPlayerDockedStateChange(parent, eventArgs)
    End Sub

    Public Overridable Sub PlayerReconnect() Implements WMPLib._WMPOCXEvents.PlayerReconnect
        Dim eventArgs As New System.EventArgs()
        parent.RaiseOnPlayerReconnect(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' The four values go into the args object in the callback's parameter order. For example,
    ''' Click(1, 0, 120, 45) builds args from button 1, shift state 0, X 120 and Y 45. Because
    ''' nButton and nShiftState are both Short, and fX and fY are both Integer, swapping either pair
    ''' here would still compile and would silently exchange the values subscribers read.
    ''' </summary>
    Public Overridable Sub Click(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer) Implements WMPLib._WMPOCXEvents.Click
        Dim eventArgs As New _WMPOCXEvents_ClickEvent(nButton, nShiftState, fX, fY)
        parent.RaiseOnClick(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' This uses the same argument layout as Click but is forwarded on its own, so whether a Click
    ''' also arrives depends only on the caller of this interface.
    ''' </summary>
    Public Overridable Sub DoubleClick(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer) Implements WMPLib._WMPOCXEvents.DoubleClick
        Dim eventArgs As New _WMPOCXEvents_DoubleClickEvent(nButton, nShiftState, fX, fY)
        parent.RaiseOnDoubleClick(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' Key code and shift state are both Short, so the compiler would not catch a swap against the
    ''' args constructor. Their order must be kept by hand here and in KeyUp.
    ''' </summary>
    Public Overridable Sub KeyDown(ByVal nKeyCode As Short, ByVal nShiftState As Short) Implements WMPLib._WMPOCXEvents.KeyDown
        Dim eventArgs As New _WMPOCXEvents_KeyDownEvent(nKeyCode, nShiftState)
        parent.RaiseOnKeyDown(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' Only the key value is forwarded. There is no shift state, unlike KeyDown and KeyUp.
    ''' </summary>
    Public Overridable Sub KeyPress(ByVal nKeyAscii As Short) Implements WMPLib._WMPOCXEvents.KeyPress
        Dim eventArgs As New _WMPOCXEvents_KeyPressEvent(nKeyAscii)
        parent.RaiseOnKeyPress(parent, eventArgs)
    End Sub

    Public Overridable Sub KeyUp(ByVal nKeyCode As Short, ByVal nShiftState As Short) Implements WMPLib._WMPOCXEvents.KeyUp
        Dim eventArgs As New _WMPOCXEvents_KeyUpEvent(nKeyCode, nShiftState)
        parent.RaiseOnKeyUp(parent, eventArgs)
    End Sub

    Public Overridable Sub MouseDown(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer) Implements WMPLib._WMPOCXEvents.MouseDown
        Dim eventArgs As New _WMPOCXEvents_MouseDownEvent(nButton, nShiftState, fX, fY)
        parent.RaiseOnMouseDown(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' This method returns only after parent.RaiseOnMouseMove returns, so any time spent there
    ''' delays the return to the caller. A new args object is allocated on every move.
    ''' </summary>
    Public Overridable Sub MouseMove(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer) Implements WMPLib._WMPOCXEvents.MouseMove
        Dim eventArgs As New _WMPOCXEvents_MouseMoveEvent(nButton, nShiftState, fX, fY)
        parent.RaiseOnMouseMove(parent, eventArgs)
    End Sub

    Public Overridable Sub MouseUp(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer) Implements WMPLib._WMPOCXEvents.MouseUp
        Dim eventArgs As New _WMPOCXEvents_MouseUpEvent(nButton, nShiftState, fX, fY)
        parent.RaiseOnMouseUp(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' The device object is passed straight through, so subscribers get the same object the player
    ''' supplied, not a snapshot of its state.
    ''' </summary>
    Public Overridable Sub DeviceConnect(ByVal pDevice As WMPLib.IWMPSyncDevice) Implements WMPLib._WMPOCXEvents.DeviceConnect
        Dim eventArgs As New _WMPOCXEvents_DeviceConnectEvent(pDevice)
        parent.RaiseOnDeviceConnect(parent, eventArgs)
    End Sub

    Public Overridable Sub DeviceDisconnect(ByVal pDevice As WMPLib.IWMPSyncDevice) Implements WMPLib._WMPOCXEvents.DeviceDisconnect
        Dim eventArgs As New _WMPOCXEvents_DeviceDisconnectEvent(pDevice)
        parent.RaiseOnDeviceDisconnect(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' newStatus keeps its WMPDeviceStatus enum type, so subscribers get the enum rather than the
    ''' raw integers that OpenStateChange and PlayStateChange pass on.
    ''' </summary>
    Public Overridable Sub DeviceStatusChange(ByVal pDevice As WMPLib.IWMPSyncDevice, ByVal newStatus As WMPLib.WMPDeviceStatus) Implements WMPLib._WMPOCXEvents.DeviceStatusChange
        Dim eventArgs As New _WMPOCXEvents_DeviceStatusChangeEvent(pDevice, newStatus)
        parent.RaiseOnDeviceStatusChange(parent, eventArgs)
    End Sub

    Public Overridable Sub DeviceSyncStateChange(ByVal pDevice As WMPLib.IWMPSyncDevice, ByVal newState As WMPLib.WMPSyncState) Implements WMPLib._WMPOCXEvents.DeviceSyncStateChange
        Dim eventArgs As New _WMPOCXEvents_DeviceSyncStateChangeEvent(pDevice, newState)
        parent.RaiseOnDeviceSyncStateChange(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' pMedia is typed Object and is forwarded without a cast. A subscriber must convert it to
    ''' whatever interface it expects.
    ''' </summary>
    Public Overridable Sub DeviceSyncError(ByVal pDevice As WMPLib.IWMPSyncDevice, ByVal pMedia As Object) Implements WMPLib._WMPOCXEvents.DeviceSyncError
        Dim eventArgs As New _WMPOCXEvents_DeviceSyncErrorEvent(pDevice, pMedia)
        parent.RaiseOnDeviceSyncError(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' hrResult is forwarded unchanged. This method neither tests it nor throws on a failure value,
    ''' so checking it is left to subscribers.
    ''' </summary>
    Public Overridable Sub CreatePartnershipComplete(ByVal pDevice As WMPLib.IWMPSyncDevice, ByVal hrResult As Integer) Implements WMPLib._WMPOCXEvents.CreatePartnershipComplete
        Dim eventArgs As New _WMPOCXEvents_CreatePartnershipCompleteEvent(pDevice, hrResult)
        parent.RaiseOnCreatePartnershipComplete(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' Both space figures are Long, so the compiler does not check their order against the args
    ''' constructor. For example, a used space of 500 and an estimated space of 2000 must be passed
    ''' in that order, or subscribers would read them reversed.
    ''' </summary>
    Public Overridable Sub DeviceEstimation(ByVal pDevice As WMPLib.IWMPSyncDevice, ByVal hrResult As Integer, ByVal qwEstimatedUsedSpace As Long, ByVal qwEstimatedSpace As Long) Implements WMPLib._WMPOCXEvents.DeviceEstimation
        Dim eventArgs As New _WMPOCXEvents_DeviceEstimationEvent(pDevice, hrResult, qwEstimatedUsedSpace, qwEstimatedSpace)
        parent.RaiseOnDeviceEstimation(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' The rip state stays a WMPRipState enum value, and the rip object is passed along with it.
    ''' </summary>
    Public Overridable Sub CdromRipStateChange(ByVal pCdromRip As WMPLib.IWMPCdromRip, ByVal wmprs As WMPLib.WMPRipState) Implements WMPLib._WMPOCXEvents.CdromRipStateChange
        Dim eventArgs As New _WMPOCXEvents_CdromRipStateChangeEvent(pCdromRip, wmprs)
        parent.RaiseOnCdromRipStateChange(parent, eventArgs)
    End Sub

    Public Overridable Sub CdromRipMediaError(ByVal pCdromRip As WMPLib.IWMPCdromRip, ByVal pMedia As Object) Implements WMPLib._WMPOCXEvents.CdromRipMediaError
        Dim eventArgs As New _WMPOCXEvents_CdromRipMediaErrorEvent(pCdromRip, pMedia)
        parent.RaiseOnCdromRipMediaError(parent, eventArgs)
    End Sub

    Public Overridable Sub CdromBurnStateChange(ByVal pCdromBurn As WMPLib.IWMPCdromBurn, ByVal wmpbs As WMPLib.WMPBurnState) Implements WMPLib._WMPOCXEvents.CdromBurnStateChange
        Dim eventArgs As New _WMPOCXEvents_CdromBurnStateChangeEvent(pCdromBurn, wmpbs)
        parent.RaiseOnCdromBurnStateChange(parent, eventArgs)
    End Sub

    Public Overridable Sub CdromBurnMediaError(ByVal pCdromBurn As WMPLib.IWMPCdromBurn, ByVal pMedia As Object) Implements WMPLib._WMPOCXEvents.CdromBurnMediaError
        Dim eventArgs As New _WMPOCXEvents_CdromBurnMediaErrorEvent(pCdromBurn, pMedia)
        parent.RaiseOnCdromBurnMediaError(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' hrError is passed on untouched, like hrResult above. A burn error reported here raises no
    ''' exception on this side.
    ''' </summary>
    Public Overridable Sub CdromBurnError(ByVal pCdromBurn As WMPLib.IWMPCdromBurn, ByVal hrError As Integer) Implements WMPLib._WMPOCXEvents.CdromBurnError
        Dim eventArgs As New _WMPOCXEvents_CdromBurnErrorEvent(pCdromBurn, hrError)
        parent.RaiseOnCdromBurnError(parent, eventArgs)
    End Sub

    Public Overridable Sub LibraryConnect(ByVal pLibrary As WMPLib.IWMPLibrary) Implements WMPLib._WMPOCXEvents.LibraryConnect
        Dim eventArgs As New _WMPOCXEvents_LibraryConnectEvent(pLibrary)
        parent.RaiseOnLibraryConnect(parent, eventArgs)
    End Sub

    Public Overridable Sub LibraryDisconnect(ByVal pLibrary As WMPLib.IWMPLibrary) Implements WMPLib._WMPOCXEvents.LibraryDisconnect
        Dim eventArgs As New _WMPOCXEvents_LibraryDisconnectEvent(pLibrary)
        parent.RaiseOnLibraryDisconnect(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' This event carries only the scan state; no folder or count accompanies it.
    ''' </summary>
    Public Overridable Sub FolderScanStateChange(ByVal wmpfss As WMPLib.WMPFolderScanState) Implements WMPLib._WMPOCXEvents.FolderScanStateChange
        Dim eventArgs As New _WMPOCXEvents_FolderScanStateChangeEvent(wmpfss)
        parent.RaiseOnFolderScanStateChange(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' The collection arrives as Object, together with a change kind and an index. All three go
    ''' into the args object in the callback's parameter order, and the index is not range-checked
    ''' here.
    ''' </summary>
    Public Overridable Sub StringCollectionChange(ByVal pdispStringCollection As Object, ByVal change As WMPLib.WMPStringCollectionChangeEventType, ByVal lCollectionIndex As Integer) Implements WMPLib._WMPOCXEvents.StringCollectionChange
        Dim eventArgs As New _WMPOCXEvents_StringCollectionChangeEvent(pdispStringCollection, change, lCollectionIndex)
        parent.RaiseOnStringCollectionChange(parent, eventArgs)
    End Sub

    Public Overridable Sub MediaCollectionMediaAdded(ByVal pdispMedia As Object) Implements WMPLib._WMPOCXEvents.MediaCollectionMediaAdded
        Dim eventArgs As New _WMPOCXEvents_MediaCollectionMediaAddedEvent(pdispMedia)
        parent.RaiseOnMediaCollectionMediaAdded(parent, eventArgs)
    End Sub

    Public Overridable Sub MediaCollectionMediaRemoved(ByVal pdispMedia As Object) Implements WMPLib._WMPOCXEvents.MediaCollectionMediaRemoved
        Dim eventArgs As New _WMPOCXEvents_MediaCollectionMediaRemovedEvent(pdispMedia)
        parent.RaiseOnMediaCollectionMediaRemoved(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' newState is a plain Integer, not an enum, and has no range check. Any value the player sends
    ''' reaches subscribers as it is.
    ''' </summary>
    Public Overridable Sub OpenStateChange(ByVal newState As Integer) Implements WMPLib._WMPOCXEvents.OpenStateChange
        Dim eventArgs As New _WMPOCXEvents_OpenStateChangeEvent(newState)
        parent.RaiseOnOpenStateChange(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' This gets the same raw-integer handling as OpenStateChange. Subscribers that compare against
    ''' named states must convert the value themselves.
    ''' </summary>
    Public Overridable Sub PlayStateChange(ByVal newState As Integer) Implements WMPLib._WMPOCXEvents.PlayStateChange
        Dim eventArgs As New _WMPOCXEvents_PlayStateChangeEvent(newState)
        parent.RaiseOnPlayStateChange(parent, eventArgs)
    End Sub

    Public Overridable Sub AudioLanguageChange(ByVal langID As Integer) Implements WMPLib._WMPOCXEvents.AudioLanguageChange
        Dim eventArgs As New _WMPOCXEvents_AudioLanguageChangeEvent(langID)
        parent.RaiseOnAudioLanguageChange(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' No status text is passed with this event. Subscribers only learn that a change happened and
    ''' must query the control for the new value.
    ''' </summary>
    Public Overridable Sub StatusChange() Implements WMPLib._WMPOCXEvents.StatusChange
        Dim eventArgs As New System.EventArgs()
        parent.RaiseOnStatusChange(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' scType and param are both strings, so their order into the args object is kept only by this
    ''' line.
    ''' </summary>
    Public Overridable Sub ScriptCommand(ByVal scType As String, ByVal param As String) Implements WMPLib._WMPOCXEvents.ScriptCommand
        Dim eventArgs As New _WMPOCXEvents_ScriptCommandEvent(scType, param)
        parent.RaiseOnScriptCommand(parent, eventArgs)
    End Sub

    Public Overridable Sub NewStream() Implements WMPLib._WMPOCXEvents.NewStream
        Dim eventArgs As New System.EventArgs()
        parent.RaiseOnNewStream(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' The result code is wrapped as it is; no branch on it happens here.
    ''' </summary>
    Public Overridable Sub Disconnect(ByVal result As Integer) Implements WMPLib._WMPOCXEvents.Disconnect
        Dim eventArgs As New _WMPOCXEvents_DisconnectEvent(result)
        parent.RaiseOnDisconnect(parent, eventArgs)
    End Sub

    Public Overridable Sub Buffering(ByVal start As Boolean) Implements WMPLib._WMPOCXEvents.Buffering
        Dim eventArgs As New _WMPOCXEvents_BufferingEvent(start)
        parent.RaiseOnBuffering(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' Square brackets let the keyword Error serve as the method name. The callback carries no
    ''' details, so subscribers get an empty EventArgs.
    ''' </summary>
    Public Overridable Sub [Error]() Implements WMPLib._WMPOCXEvents.Error
        Dim eventArgs As New System.EventArgs()
        parent.RaiseOnError(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' warningType and param are both Integer, and description is the only string. The two integers
    ''' must stay in this order, because a swap would still compile.
    ''' </summary>
    Public Overridable Sub Warning(ByVal warningType As Integer, ByVal param As Integer, ByVal description As String) Implements WMPLib._WMPOCXEvents.Warning
        Dim eventArgs As New _WMPOCXEvents_WarningEvent(warningType, param, description)
        parent.RaiseOnWarning(parent, eventArgs)
    End Sub

    Public Overridable Sub EndOfStream(ByVal result As Integer) Implements WMPLib._WMPOCXEvents.EndOfStream
        Dim eventArgs As New _WMPOCXEvents_EndOfStreamEvent(result)
        parent.RaiseOnEndOfStream(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' For oldPosition 12.5 and newPosition 30.0, the args object receives 12.5 then 30.0. Both are
    ''' Double, so a reversal here would compile and invert the reported move.
    ''' </summary>
    Public Overridable Sub PositionChange(ByVal oldPosition As Double, ByVal newPosition As Double) Implements WMPLib._WMPOCXEvents.PositionChange
        Dim eventArgs As New _WMPOCXEvents_PositionChangeEvent(oldPosition, newPosition)
        parent.RaiseOnPositionChange(parent, eventArgs)
    End Sub

    Public Overridable Sub MarkerHit(ByVal markerNum As Integer) Implements WMPLib._WMPOCXEvents.MarkerHit
        Dim eventArgs As New _WMPOCXEvents_MarkerHitEvent(markerNum)
        parent.RaiseOnMarkerHit(parent, eventArgs)
    End Sub

    Public Overridable Sub DurationUnitChange(ByVal newDurationUnit As Integer) Implements WMPLib._WMPOCXEvents.DurationUnitChange
        Dim eventArgs As New _WMPOCXEvents_DurationUnitChangeEvent(newDurationUnit)
        parent.RaiseOnDurationUnitChange(parent, eventArgs)
    End Sub

    Public Overridable Sub CdromMediaChange(ByVal cdromNum As Integer) Implements WMPLib._WMPOCXEvents.CdromMediaChange
        Dim eventArgs As New _WMPOCXEvents_CdromMediaChangeEvent(cdromNum)
        parent.RaiseOnCdromMediaChange(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' The playlist is forwarded as Object along with the change kind, which keeps its
    ''' WMPPlaylistChangeEventType enum type.
    ''' </summary>
    Public Overridable Sub PlaylistChange(ByVal playlist As Object, ByVal change As WMPLib.WMPPlaylistChangeEventType) Implements WMPLib._WMPOCXEvents.PlaylistChange
        Dim eventArgs As New _WMPOCXEvents_PlaylistChangeEvent(playlist, change)
        parent.RaiseOnPlaylistChange(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' Only the change kind is forwarded. No playlist object accompanies this event, unlike
    ''' PlaylistChange.
    ''' </summary>
    Public Overridable Sub CurrentPlaylistChange(ByVal change As WMPLib.WMPPlaylistChangeEventType) Implements WMPLib._WMPOCXEvents.CurrentPlaylistChange
        Dim eventArgs As New _WMPOCXEvents_CurrentPlaylistChangeEvent(change)
        parent.RaiseOnCurrentPlaylistChange(parent, eventArgs)
    End Sub

    Public Overridable Sub CurrentPlaylistItemAvailable(ByVal bstrItemName As String) Implements WMPLib._WMPOCXEvents.CurrentPlaylistItemAvailable
        Dim eventArgs As New _WMPOCXEvents_CurrentPlaylistItemAvailableEvent(bstrItemName)
        parent.RaiseOnCurrentPlaylistItemAvailable(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' The item is typed Object and passed on uncast, as in the other media-carrying handlers.
    ''' </summary>
    Public Overridable Sub MediaChange(ByVal item As Object) Implements WMPLib._WMPOCXEvents.MediaChange
        Dim eventArgs As New _WMPOCXEvents_MediaChangeEvent(item)
        parent.RaiseOnMediaChange(parent, eventArgs)
    End Sub

    Public Overridable Sub CurrentMediaItemAvailable(ByVal bstrItemName As String) Implements WMPLib._WMPOCXEvents.CurrentMediaItemAvailable
        Dim eventArgs As New _WMPOCXEvents_CurrentMediaItemAvailableEvent(bstrItemName)
        parent.RaiseOnCurrentMediaItemAvailable(parent, eventArgs)
    End Sub

    Public Overridable Sub CurrentItemChange(ByVal pdispMedia As Object) Implements WMPLib._WMPOCXEvents.CurrentItemChange
        Dim eventArgs As New _WMPOCXEvents_CurrentItemChangeEvent(pdispMedia)
        parent.RaiseOnCurrentItemChange(parent, eventArgs)
    End Sub

    Public Overridable Sub MediaCollectionChange() Implements WMPLib._WMPOCXEvents.MediaCollectionChange
        Dim eventArgs As New System.EventArgs()
        parent.RaiseOnMediaCollectionChange(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' Name and value are both strings, so they reach the args object only in the order this line
    ''' gives.
    ''' </summary>
    Public Overridable Sub MediaCollectionAttributeStringAdded(ByVal bstrAttribName As String, ByVal bstrAttribVal As String) Implements WMPLib._WMPOCXEvents.MediaCollectionAttributeStringAdded
        Dim eventArgs As New _WMPOCXEvents_MediaCollectionAttributeStringAddedEvent(bstrAttribName, bstrAttribVal)
        parent.RaiseOnMediaCollectionAttributeStringAdded(parent, eventArgs)
    End Sub

    Public Overridable Sub MediaCollectionAttributeStringRemoved(ByVal bstrAttribName As String, ByVal bstrAttribVal As String) Implements WMPLib._WMPOCXEvents.MediaCollectionAttributeStringRemoved
        Dim eventArgs As New _WMPOCXEvents_MediaCollectionAttributeStringRemovedEvent(bstrAttribName, bstrAttribVal)
        parent.RaiseOnMediaCollectionAttributeStringRemoved(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' All three parameters are strings. For example, name Genre, old value Jazz and new value
    ''' Blues must stay name, old, new, or subscribers would misread which value replaced which.
    ''' </summary>
    Public Overridable Sub MediaCollectionAttributeStringChanged(ByVal bstrAttribName As String, ByVal bstrOldAttribVal As String, ByVal bstrNewAttribVal As String) Implements WMPLib._WMPOCXEvents.MediaCollectionAttributeStringChanged
        Dim eventArgs As New _WMPOCXEvents_MediaCollectionAttributeStringChangedEvent(bstrAttribName, bstrOldAttribVal, bstrNewAttribVal)
        parent.RaiseOnMediaCollectionAttributeStringChanged(parent, eventArgs)
    End Sub

    Public Overridable Sub PlaylistCollectionChange() Implements WMPLib._WMPOCXEvents.PlaylistCollectionChange
        Dim eventArgs As New System.EventArgs()
        parent.RaiseOnPlaylistCollectionChange(parent, eventArgs)
    End Sub

    Public Overridable Sub PlaylistCollectionPlaylistAdded(ByVal bstrPlaylistName As String) Implements WMPLib._WMPOCXEvents.PlaylistCollectionPlaylistAdded
        Dim eventArgs As New _WMPOCXEvents_PlaylistCollectionPlaylistAddedEvent(bstrPlaylistName)
        parent.RaiseOnPlaylistCollectionPlaylistAdded(parent, eventArgs)
    End Sub

    Public Overridable Sub PlaylistCollectionPlaylistRemoved(ByVal bstrPlaylistName As String) Implements WMPLib._WMPOCXEvents.PlaylistCollectionPlaylistRemoved
        Dim eventArgs As New _WMPOCXEvents_PlaylistCollectionPlaylistRemovedEvent(bstrPlaylistName)
        parent.RaiseOnPlaylistCollectionPlaylistRemoved(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' varfIsDeleted is forwarded as the Boolean received, so both marking and unmarking arrive
    ''' through this one event.
    ''' </summary>
    Public Overridable Sub PlaylistCollectionPlaylistSetAsDeleted(ByVal bstrPlaylistName As String, ByVal varfIsDeleted As Boolean) Implements WMPLib._WMPOCXEvents.PlaylistCollectionPlaylistSetAsDeleted
        Dim eventArgs As New _WMPOCXEvents_PlaylistCollectionPlaylistSetAsDeletedEvent(bstrPlaylistName, varfIsDeleted)
        parent.RaiseOnPlaylistCollectionPlaylistSetAsDeleted(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' modeName and newValue are paired as received. No mode names are filtered here.
    ''' </summary>
    Public Overridable Sub ModeChange(ByVal modeName As String, ByVal newValue As Boolean) Implements WMPLib._WMPOCXEvents.ModeChange
        Dim eventArgs As New _WMPOCXEvents_ModeChangeEvent(modeName, newValue)
        parent.RaiseOnModeChange(parent, eventArgs)
    End Sub

    Public Overridable Sub MediaError(ByVal pMediaObject As Object) Implements WMPLib._WMPOCXEvents.MediaError
        Dim eventArgs As New _WMPOCXEvents_MediaErrorEvent(pMediaObject)
        parent.RaiseOnMediaError(parent, eventArgs)
    End Sub

    ''' <summary>
    ''' pItem is an Object forwarded uncast, like the other item-carrying callbacks.
    ''' </summary>
    Public Overridable Sub OpenPlaylistSwitch(ByVal pItem As Object) Implements WMPLib._WMPOCXEvents.OpenPlaylistSwitch
        Dim eventArgs As New _WMPOCXEvents_OpenPlaylistSwitchEvent(pItem)
        parent.RaiseOnOpenPlaylistSwitch(parent, eventArgs)
    End Sub

End Class


End Namespace
