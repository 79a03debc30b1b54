Namespace AxWMPLib

''' <summary>
''' The control that hosts the player object on a form. It forwards the player's properties, and
''' hands the player an AxWindowsMediaPlayerEventMulticaster, whose calls come back here as events.
''' </summary>
Public Class AxWindowsMediaPlayer
    Inherits System.Windows.Forms.Control
    Implements System.ComponentModel.ISupportInitialize

    ''' <summary>
    ''' Created together with the control and never replaced, since it is ReadOnly. Every property
    ''' below except OcxState reads from or writes to this one object, and Dispose closes it, so
    ''' anything obtained through those properties belongs to this player.
    ''' </summary>
    Private ReadOnly player As New WMPLib.WindowsMediaPlayer

    ''' <summary>
    ''' Events are wired up once, here in the constructor, and nothing in this class undoes that
    ''' hookup later.
    ''' </summary>
    Public Sub New()
        ' The multicaster is built with Me so its calls can reach the Friend RaiseOn methods
        ' further down. Friend keeps those methods out of reach of code outside this assembly.
        player.Advise(New AxWindowsMediaPlayerEventMulticaster(Me))
    End Sub

    ''' <summary>
    ''' Auto-implemented, so it keeps its own backing value. Unlike the properties that follow, it
    ''' is not passed through to player.
    ''' </summary>
    Public Property OcxState As System.Windows.Forms.AxHost.State

    ''' <summary>
    ''' Nothing is cached here: both accessors go straight to player, so reading URL returns what
    ''' the player reports now. Main assigns it to load the track whose path sits at the playlist
    ''' selection, for example in btnplay_Click and in the next and previous handlers.
    ''' </summary>
    Public Property URL As String
        Get
            Return player.URL
        End Get
        Set(ByVal value As String)
            ' No check happens here. Whatever string Main passes, such as lbPaths.SelectedItem,
            ' goes to player unchanged.
            player.URL = value
        End Set
    End Property

    ''' <summary>
    ''' Read-only pass-through. Main's seek timer compares it with wmppsStopped, and btnplay_Click
    ''' compares it with wmppsPaused to choose between resuming and reloading.
    ''' </summary>
    Public ReadOnly Property playState As WMPLib.WMPPlayState
        Get
            Return player.playState
        End Get
    End Property

    ''' <summary>
    ''' Passed through as is. Main's seek timer tests it for Nothing before reading duration, and
    ''' ShowFilePath relies on a catch when it is Nothing.
    ''' </summary>
    Public ReadOnly Property currentMedia As WMPLib.WMPMedia
        Get
            Return player.currentMedia
        End Get
    End Property

    ''' <summary>
    ''' Hands out the player's own controls object. Main calls play, pause, stop, fastForward and
    ''' fastReverse on it and sets currentPosition to seek, so none of those actions pass through
    ''' code in this class.
    ''' </summary>
    Public ReadOnly Property Ctlcontrols As WMPLib.WMPControls
        Get
            Return player.Ctlcontrols
        End Get
    End Property

    ''' <summary>
    ''' Also handed out unwrapped. Main sets mute and volume on it and reads volume back to update
    ''' its slider.
    ''' </summary>
    Public ReadOnly Property settings As WMPLib.WMPSettings
        Get
            Return player.settings
        End Get
    End Property

    ''' <summary>
    ''' Empty, as is EndInit. Properties set between the two calls reach player at once rather than
    ''' being held until EndInit, since nothing is deferred.
    ''' </summary>
    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    ''' <summary>
    ''' Present only to satisfy ISupportInitialize. It has no side effects, so calling it in any
    ''' order or any number of times changes nothing.
    ''' </summary>
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub

    ''' <summary>
    ''' With disposing True, on an explicit Dispose, player is closed first. With False, as from a
    ''' finalizer, player is left alone and only the base cleanup runs.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then player.close()
        ' Called in both cases and after the close, so Control's own cleanup always runs last.
        MyBase.Dispose(disposing)
    End Sub

    ' Events that share a name with a Control event end in "Event".
    Public Event DomainChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_DomainChangeEvent)
    ''' <summary>
    ''' Each event here has exactly one matching Friend RaiseOn method below, and no other code in
    ''' this class raises it. Events with no data to carry use plain System.EventArgs.
    ''' </summary>
    Public Event SwitchedToPlayerApplication(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event SwitchedToControl(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event PlayerDockedStateChange(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event PlayerReconnect(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' This and the key and mouse events that follow are separate from Control's own Click, KeyDown
    ''' and similar events. A handler attached to the Control event does not receive these, and the
    ''' reverse also holds.
    ''' </summary>
    Public Event ClickEvent(ByVal sender As Object, ByVal e As _WMPOCXEvents_ClickEvent)
    Public Event DoubleClickEvent(ByVal sender As Object, ByVal e As _WMPOCXEvents_DoubleClickEvent)
    Public Event KeyDownEvent(ByVal sender As Object, ByVal e As _WMPOCXEvents_KeyDownEvent)
    Public Event KeyPressEvent(ByVal sender As Object, ByVal e As _WMPOCXEvents_KeyPressEvent)
    Public Event KeyUpEvent(ByVal sender As Object, ByVal e As _WMPOCXEvents_KeyUpEvent)
    Public Event MouseDownEvent(ByVal sender As Object, ByVal e As _WMPOCXEvents_MouseDownEvent)
    Public Event MouseMoveEvent(ByVal sender As Object, ByVal e As _WMPOCXEvents_MouseMoveEvent)
    Public Event MouseUpEvent(ByVal sender As Object, ByVal e As _WMPOCXEvents_MouseUpEvent)
    Public Event DeviceConnect(ByVal sender As Object, ByVal e As _WMPOCXEvents_DeviceConnectEvent)
    Public Event DeviceDisconnect(ByVal sender As Object, ByVal e As _WMPOCXEvents_DeviceDisconnectEvent)
    Public Event DeviceStatusChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_DeviceStatusChangeEvent)
    Public Event DeviceSyncStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_DeviceSyncStateChangeEvent)
    Public Event DeviceSyncError(ByVal sender As Object, ByVal e As _WMPOCXEvents_DeviceSyncErrorEvent)
    Public Event CreatePartnershipComplete(ByVal sender As Object, ByVal e As _WMPOCXEvents_CreatePartnershipCompleteEvent)
    Public Event DeviceEstimation(ByVal sender As Object, ByVal e As _WMPOCXEvents_DeviceEstimationEvent)
    Public Event CdromRipStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_CdromRipStateChangeEvent)
    Public Event CdromRipMediaError(ByVal sender As Object, ByVal e As _WMPOCXEvents_CdromRipMediaErrorEvent)
    Public Event CdromBurnStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_CdromBurnStateChangeEvent)
    Public Event CdromBurnMediaError(ByVal sender As Object, ByVal e As _WMPOCXEvents_CdromBurnMediaErrorEvent)
    Public Event CdromBurnError(ByVal sender As Object, ByVal e As _WMPOCXEvents_CdromBurnErrorEvent)
    Public Event LibraryConnect(ByVal sender As Object, ByVal e As _WMPOCXEvents_LibraryConnectEvent)
    Public Event LibraryDisconnect(ByVal sender As Object, ByVal e As _WMPOCXEvents_LibraryDisconnectEvent)
    Public Event FolderScanStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_FolderScanStateChangeEvent)
    Public Event StringCollectionChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_StringCollectionChangeEvent)
    Public Event MediaCollectionMediaAdded(ByVal sender As Object, ByVal e As _WMPOCXEvents_MediaCollectionMediaAddedEvent)
    Public Event MediaCollectionMediaRemoved(ByVal sender As Object, ByVal e As _WMPOCXEvents_MediaCollectionMediaRemovedEvent)
    Public Event OpenStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_OpenStateChangeEvent)
    Public Event PlayStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlayStateChangeEvent)
    Public Event AudioLanguageChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_AudioLanguageChangeEvent)
    Public Event StatusChange(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event ScriptCommand(ByVal sender As Object, ByVal e As _WMPOCXEvents_ScriptCommandEvent)
    Public Event NewStream(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event Disconnect(ByVal sender As Object, ByVal e As _WMPOCXEvents_DisconnectEvent)
    Public Event Buffering(ByVal sender As Object, ByVal e As _WMPOCXEvents_BufferingEvent)
    ''' <summary>
    ''' Bracketed because Error is a Visual Basic keyword. RaiseOnError needs the same brackets to
    ''' raise it.
    ''' </summary>
    Public Event [Error](ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event Warning(ByVal sender As Object, ByVal e As _WMPOCXEvents_WarningEvent)
    Public Event EndOfStream(ByVal sender As Object, ByVal e As _WMPOCXEvents_EndOfStreamEvent)
    Public Event PositionChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_PositionChangeEvent)
    Public Event MarkerHit(ByVal sender As Object, ByVal e As _WMPOCXEvents_MarkerHitEvent)
    Public Event DurationUnitChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_DurationUnitChangeEvent)
    Public Event CdromMediaChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_CdromMediaChangeEvent)
    Public Event PlaylistChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlaylistChangeEvent)
    Public Event CurrentPlaylistChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_CurrentPlaylistChangeEvent)
    Public Event CurrentPlaylistItemAvailable(ByVal sender As Object, ByVal e As _WMPOCXEvents_CurrentPlaylistItemAvailableEvent)
    Public Event MediaChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_MediaChangeEvent)
    Public Event CurrentMediaItemAvailable(ByVal sender As Object, ByVal e As _WMPOCXEvents_CurrentMediaItemAvailableEvent)
    Public Event CurrentItemChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_CurrentItemChangeEvent)
    Public Event MediaCollectionChange(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event MediaCollectionAttributeStringAdded(ByVal sender As Object, ByVal e As _WMPOCXEvents_MediaCollectionAttributeStringAddedEvent)
    Public Event MediaCollectionAttributeStringRemoved(ByVal sender As Object, ByVal e As _WMPOCXEvents_MediaCollectionAttributeStringRemovedEvent)
    Public Event MediaCollectionAttributeStringChanged(ByVal sender As Object, ByVal e As _WMPOCXEvents_MediaCollectionAttributeStringChangedEvent)
    Public Event PlaylistCollectionChange(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event PlaylistCollectionPlaylistAdded(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlaylistCollectionPlaylistAddedEvent)
    Public Event PlaylistCollectionPlaylistRemoved(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlaylistCollectionPlaylistRemovedEvent)
    Public Event PlaylistCollectionPlaylistSetAsDeleted(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlaylistCollectionPlaylistSetAsDeletedEvent)
    Public Event ModeChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_ModeChangeEvent)
    Public Event MediaError(ByVal sender As Object, ByVal e As _WMPOCXEvents_MediaErrorEvent)
    Public Event OpenPlaylistSwitch(ByVal sender As Object, ByVal e As _WMPOCXEvents_OpenPlaylistSwitchEvent)

    ''' <summary>
    ''' Each RaiseOn method passes sender and e through unchanged, so handlers see the sender chosen
    ''' by the caller rather than this control. If no handler is attached, RaiseEvent does nothing.
    ''' </summary>
    Friend Sub RaiseOnDomainChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_DomainChangeEvent)
        RaiseEvent DomainChange(sender, e)
    End Sub

    ''' <summary>
    ''' Handlers run synchronously, on whatever thread calls this method, before it returns. An
    ''' exception thrown by a handler propagates back to that caller.
    ''' </summary>
    Friend Sub RaiseOnSwitchedToPlayerApplication(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent SwitchedToPlayerApplication(sender, e)
    End Sub

    Friend Sub RaiseOnSwitchedToControl(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent SwitchedToControl(sender, e)
    End Sub

    Friend Sub RaiseOnPlayerDockedStateChange(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent PlayerDockedStateChange(sender, e)
    End Sub

    Friend Sub RaiseOnPlayerReconnect(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent PlayerReconnect(sender, e)
    End Sub

    ''' <summary>
    ''' The method name has no Event suffix although the event it raises does, so search by the
    ''' event name to find the handler side.
    ''' </summary>
    Friend Sub RaiseOnClick(ByVal sender As Object, ByVal e As _WMPOCXEvents_ClickEvent)
        RaiseEvent ClickEvent(sender, e)
    End Sub

    Friend Sub RaiseOnDoubleClick(ByVal sender As Object, ByVal e As _WMPOCXEvents_DoubleClickEvent)
        RaiseEvent DoubleClickEvent(sender, e)
    End Sub

    Friend Sub RaiseOnKeyDown(ByVal sender As Object, ByVal e As _WMPOCXEvents_KeyDownEvent)
        RaiseEvent KeyDownEvent(sender, e)
    End Sub

    Friend Sub RaiseOnKeyPress(ByVal sender As Object, ByVal e As _WMPOCXEvents_KeyPressEvent)
        RaiseEvent KeyPressEvent(sender, e)
    End Sub

    Friend Sub RaiseOnKeyUp(ByVal sender As Object, ByVal e As _WMPOCXEvents_KeyUpEvent)
        RaiseEvent KeyUpEvent(sender, e)
    End Sub

    Friend Sub RaiseOnMouseDown(ByVal sender As Object, ByVal e As _WMPOCXEvents_MouseDownEvent)
        RaiseEvent MouseDownEvent(sender, e)
    End Sub

    Friend Sub RaiseOnMouseMove(ByVal sender As Object, ByVal e As _WMPOCXEvents_MouseMoveEvent)
        RaiseEvent MouseMoveEvent(sender, e)
    End Sub

    Friend Sub RaiseOnMouseUp(ByVal sender As Object, ByVal e As _WMPOCXEvents_MouseUpEvent)
        RaiseEvent MouseUpEvent(sender, e)
    End Sub

    ''' <summary>
    ''' The device, CD-ROM, library and collection methods from here on follow the same one-line
    ''' pattern. Each only forwards, without checking or changing its arguments.
    ''' </summary>
    Friend Sub RaiseOnDeviceConnect(ByVal sender As Object, ByVal e As _WMPOCXEvents_DeviceConnectEvent)
        RaiseEvent DeviceConnect(sender, e)
    End Sub

    Friend Sub RaiseOnDeviceDisconnect(ByVal sender As Object, ByVal e As _WMPOCXEvents_DeviceDisconnectEvent)
        RaiseEvent DeviceDisconnect(sender, e)
    End Sub

    Friend Sub RaiseOnDeviceStatusChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_DeviceStatusChangeEvent)
        RaiseEvent DeviceStatusChange(sender, e)
    End Sub

    Friend Sub RaiseOnDeviceSyncStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_DeviceSyncStateChangeEvent)
        RaiseEvent DeviceSyncStateChange(sender, e)
    End Sub

    Friend Sub RaiseOnDeviceSyncError(ByVal sender As Object, ByVal e As _WMPOCXEvents_DeviceSyncErrorEvent)
        RaiseEvent DeviceSyncError(sender, e)
    End Sub

    Friend Sub RaiseOnCreatePartnershipComplete(ByVal sender As Object, ByVal e As _WMPOCXEvents_CreatePartnershipCompleteEvent)
        RaiseEvent CreatePartnershipComplete(sender, e)
    End Sub

    Friend Sub RaiseOnDeviceEstimation(ByVal sender As Object, ByVal e As _WMPOCXEvents_DeviceEstimationEvent)
        RaiseEvent DeviceEstimation(sender, e)
    End Sub

    ''' <summary>
    ''' Rip and burn state changes and their errors arrive as separate events. A handler following a
    ''' burn has to attach to CdromBurnStateChange, CdromBurnMediaError and CdromBurnError alike.
    ''' </summary>
    Friend Sub RaiseOnCdromRipStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_CdromRipStateChangeEvent)
        RaiseEvent CdromRipStateChange(sender, e)
    End Sub

    Friend Sub RaiseOnCdromRipMediaError(ByVal sender As Object, ByVal e As _WMPOCXEvents_CdromRipMediaErrorEvent)
        RaiseEvent CdromRipMediaError(sender, e)
    End Sub

    Friend Sub RaiseOnCdromBurnStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_CdromBurnStateChangeEvent)
        RaiseEvent CdromBurnStateChange(sender, e)
    End Sub

    Friend Sub RaiseOnCdromBurnMediaError(ByVal sender As Object, ByVal e As _WMPOCXEvents_CdromBurnMediaErrorEvent)
        RaiseEvent CdromBurnMediaError(sender, e)
    End Sub

    Friend Sub RaiseOnCdromBurnError(ByVal sender As Object, ByVal e As _WMPOCXEvents_CdromBurnErrorEvent)
        RaiseEvent CdromBurnError(sender, e)
    End Sub

    Friend Sub RaiseOnLibraryConnect(ByVal sender As Object, ByVal e As _WMPOCXEvents_LibraryConnectEvent)
        RaiseEvent LibraryConnect(sender, e)
    End Sub

    Friend Sub RaiseOnLibraryDisconnect(ByVal sender As Object, ByVal e As _WMPOCXEvents_LibraryDisconnectEvent)
        RaiseEvent LibraryDisconnect(sender, e)
    End Sub

    Friend Sub RaiseOnFolderScanStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_FolderScanStateChangeEvent)
        RaiseEvent FolderScanStateChange(sender, e)
    End Sub

    Friend Sub RaiseOnStringCollectionChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_StringCollectionChangeEvent)
        RaiseEvent StringCollectionChange(sender, e)
    End Sub

    Friend Sub RaiseOnMediaCollectionMediaAdded(ByVal sender As Object, ByVal e As _WMPOCXEvents_MediaCollectionMediaAddedEvent)
        RaiseEvent MediaCollectionMediaAdded(sender, e)
    End Sub

    Friend Sub RaiseOnMediaCollectionMediaRemoved(ByVal sender As Object, ByVal e As _WMPOCXEvents_MediaCollectionMediaRemovedEvent)
        RaiseEvent MediaCollectionMediaRemoved(sender, e)
    End Sub

    ''' <summary>
    ''' OpenStateChange and PlayStateChange arrive through separate methods, so a handler on one is
    ''' not called for the other.
    ''' </summary>
    Friend Sub RaiseOnOpenStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_OpenStateChangeEvent)
        RaiseEvent OpenStateChange(sender, e)
    End Sub

    ''' <summary>
    ''' Main's AxWindowsMediaPlayer1_PlayStateChange handles the event raised here. It reads
    ''' e.newState, maps it to status text and re-enables its player timer when the value is 3.
    ''' </summary>
    Friend Sub RaiseOnPlayStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlayStateChangeEvent)
        RaiseEvent PlayStateChange(sender, e)
    End Sub

    Friend Sub RaiseOnAudioLanguageChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_AudioLanguageChangeEvent)
        RaiseEvent AudioLanguageChange(sender, e)
    End Sub

    Friend Sub RaiseOnStatusChange(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent StatusChange(sender, e)
    End Sub

    Friend Sub RaiseOnScriptCommand(ByVal sender As Object, ByVal e As _WMPOCXEvents_ScriptCommandEvent)
        RaiseEvent ScriptCommand(sender, e)
    End Sub

    Friend Sub RaiseOnNewStream(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent NewStream(sender, e)
    End Sub

    Friend Sub RaiseOnDisconnect(ByVal sender As Object, ByVal e As _WMPOCXEvents_DisconnectEvent)
        RaiseEvent Disconnect(sender, e)
    End Sub

    Friend Sub RaiseOnBuffering(ByVal sender As Object, ByVal e As _WMPOCXEvents_BufferingEvent)
        RaiseEvent Buffering(sender, e)
    End Sub

    ''' <summary>
    ''' The event carries only System.EventArgs, so no error details travel with it.
    ''' </summary>
    Friend Sub RaiseOnError(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent [Error](sender, e)
    End Sub

    Friend Sub RaiseOnWarning(ByVal sender As Object, ByVal e As _WMPOCXEvents_WarningEvent)
        RaiseEvent Warning(sender, e)
    End Sub

    Friend Sub RaiseOnEndOfStream(ByVal sender As Object, ByVal e As _WMPOCXEvents_EndOfStreamEvent)
        RaiseEvent EndOfStream(sender, e)
    End Sub

    ''' <summary>
    ''' Like EndOfStream and MarkerHit, this event has its own typed argument class, which is passed
    ''' on exactly as received.
    ''' </summary>
    Friend Sub RaiseOnPositionChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_PositionChangeEvent)
        RaiseEvent PositionChange(sender, e)
    End Sub

    Friend Sub RaiseOnMarkerHit(ByVal sender As Object, ByVal e As _WMPOCXEvents_MarkerHitEvent)
        RaiseEvent MarkerHit(sender, e)
    End Sub

    Friend Sub RaiseOnDurationUnitChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_DurationUnitChangeEvent)
        RaiseEvent DurationUnitChange(sender, e)
    End Sub

    Friend Sub RaiseOnCdromMediaChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_CdromMediaChangeEvent)
        RaiseEvent CdromMediaChange(sender, e)
    End Sub

    ''' <summary>
    ''' PlaylistChange and CurrentPlaylistChange are distinct events with distinct argument types,
    ''' raised from distinct methods.
    ''' </summary>
    Friend Sub RaiseOnPlaylistChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlaylistChangeEvent)
        RaiseEvent PlaylistChange(sender, e)
    End Sub

    Friend Sub RaiseOnCurrentPlaylistChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_CurrentPlaylistChangeEvent)
        RaiseEvent CurrentPlaylistChange(sender, e)
    End Sub

    Friend Sub RaiseOnCurrentPlaylistItemAvailable(ByVal sender As Object, ByVal e As _WMPOCXEvents_CurrentPlaylistItemAvailableEvent)
        RaiseEvent CurrentPlaylistItemAvailable(sender, e)
    End Sub

    Friend Sub RaiseOnMediaChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_MediaChangeEvent)
        RaiseEvent MediaChange(sender, e)
    End Sub

    Friend Sub RaiseOnCurrentMediaItemAvailable(ByVal sender As Object, ByVal e As _WMPOCXEvents_CurrentMediaItemAvailableEvent)
        RaiseEvent CurrentMediaItemAvailable(sender, e)
    End Sub

    Friend Sub RaiseOnCurrentItemChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_CurrentItemChangeEvent)
        RaiseEvent CurrentItemChange(sender, e)
    End Sub

    ''' <summary>
    ''' MediaCollectionChange and PlaylistCollectionChange take plain EventArgs, while their Added,
    ''' Removed and Changed relatives carry typed arguments.
    ''' </summary>
    Friend Sub RaiseOnMediaCollectionChange(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent MediaCollectionChange(sender, e)
    End Sub

    Friend Sub RaiseOnMediaCollectionAttributeStringAdded(ByVal sender As Object, ByVal e As _WMPOCXEvents_MediaCollectionAttributeStringAddedEvent)
        RaiseEvent MediaCollectionAttributeStringAdded(sender, e)
    End Sub

    Friend Sub RaiseOnMediaCollectionAttributeStringRemoved(ByVal sender As Object, ByVal e As _WMPOCXEvents_MediaCollectionAttributeStringRemovedEvent)
        RaiseEvent MediaCollectionAttributeStringRemoved(sender, e)
    End Sub

    Friend Sub RaiseOnMediaCollectionAttributeStringChanged(ByVal sender As Object, ByVal e As _WMPOCXEvents_MediaCollectionAttributeStringChangedEvent)
        RaiseEvent MediaCollectionAttributeStringChanged(sender, e)
    End Sub

    Friend Sub RaiseOnPlaylistCollectionChange(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent PlaylistCollectionChange(sender, e)
    End Sub

    Friend Sub RaiseOnPlaylistCollectionPlaylistAdded(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlaylistCollectionPlaylistAddedEvent)
        RaiseEvent PlaylistCollectionPlaylistAdded(sender, e)
    End Sub

    Friend Sub RaiseOnPlaylistCollectionPlaylistRemoved(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlaylistCollectionPlaylistRemovedEvent)
        RaiseEvent PlaylistCollectionPlaylistRemoved(sender, e)
    End Sub

    Friend Sub RaiseOnPlaylistCollectionPlaylistSetAsDeleted(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlaylistCollectionPlaylistSetAsDeletedEvent)
        RaiseEvent PlaylistCollectionPlaylistSetAsDeleted(sender, e)
    End Sub

    Friend Sub RaiseOnModeChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_ModeChangeEvent)
        RaiseEvent ModeChange(sender, e)
    End Sub

    ''' <summary>
    ''' Unlike RaiseOnError, this method passes a typed argument object, so any media error data the
    ''' caller supplies reaches the handler.
    ''' </summary>
    Friend Sub RaiseOnMediaError(ByVal sender As Object, ByVal e As _WMPOCXEvents_MediaErrorEvent)
        RaiseEvent MediaError(sender, e)
    End Sub

    Friend Sub RaiseOnOpenPlaylistSwitch(ByVal sender As Object, ByVal e As _WMPOCXEvents_OpenPlaylistSwitchEvent)
        ' Last forwarder. Adding an event means adding both a Public Event above and a matching
        ' Friend method here. Some caller in the assembly, such as the multicaster, must then
        ' invoke it, because nothing in this class raises events on its own.
        RaiseEvent OpenPlaylistSwitch(sender, e)
    End Sub
End Class

End Namespace
