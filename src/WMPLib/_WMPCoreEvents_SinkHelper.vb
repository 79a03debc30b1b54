' Acts as the receiving end of the _WMPCoreEvents interface. Whoever calls the interface calls one
' of these methods per notification, and each method passes its arguments, unchanged and in the
' same order, to the delegate stored in the field with the matching name. Subscribing means
' assigning a delegate to one of the public fields, and setting it back to Nothing unsubscribes. A
' call that arrives with no delegate set does nothing. The fields are the only state, with no
' locking, and the constructor starts them all empty.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices

Namespace WMPLib
''' <summary>
''' ClassInterfaceType.None stops COM interop from generating a class interface, so COM clients see
''' the type only through _WMPCoreEvents. FHidden marks it hidden in type library browsers, and
''' NotInheritable rules out subclasses.
''' </summary>
<System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)> Public NotInheritable Class _WMPCoreEvents_SinkHelper
	Implements _WMPCoreEvents
	
	''' <summary>
	''' Each event method below has its own field, and each field is Public so outside code can
	''' attach a handler directly. Combining several handlers with Delegate.Combine stores a
	''' multicast delegate. Invoke then calls every target in order and stops at the first one that
	''' throws.
	''' </summary>
	Public m_DomainChangeDelegate As _WMPCoreEvents_DomainChangeEventHandler
	Public m_StringCollectionChangeDelegate As _WMPCoreEvents_StringCollectionChangeEventHandler
	Public m_MediaCollectionMediaAddedDelegate As _WMPCoreEvents_MediaCollectionMediaAddedEventHandler
	Public m_MediaCollectionMediaRemovedDelegate As _WMPCoreEvents_MediaCollectionMediaRemovedEventHandler
	Public m_OpenStateChangeDelegate As _WMPCoreEvents_OpenStateChangeEventHandler
	Public m_PlayStateChangeDelegate As _WMPCoreEvents_PlayStateChangeEventHandler
	Public m_AudioLanguageChangeDelegate As _WMPCoreEvents_AudioLanguageChangeEventHandler
	Public m_StatusChangeDelegate As _WMPCoreEvents_StatusChangeEventHandler
	Public m_ScriptCommandDelegate As _WMPCoreEvents_ScriptCommandEventHandler
	Public m_NewStreamDelegate As _WMPCoreEvents_NewStreamEventHandler
	Public m_DisconnectDelegate As _WMPCoreEvents_DisconnectEventHandler
	Public m_BufferingDelegate As _WMPCoreEvents_BufferingEventHandler
	Public m_ErrorDelegate As _WMPCoreEvents_ErrorEventHandler
	Public m_WarningDelegate As _WMPCoreEvents_WarningEventHandler
	Public m_EndOfStreamDelegate As _WMPCoreEvents_EndOfStreamEventHandler
	Public m_PositionChangeDelegate As _WMPCoreEvents_PositionChangeEventHandler
	Public m_MarkerHitDelegate As _WMPCoreEvents_MarkerHitEventHandler
	Public m_DurationUnitChangeDelegate As _WMPCoreEvents_DurationUnitChangeEventHandler
	Public m_CdromMediaChangeDelegate As _WMPCoreEvents_CdromMediaChangeEventHandler
	Public m_PlaylistChangeDelegate As _WMPCoreEvents_PlaylistChangeEventHandler
	Public m_CurrentPlaylistChangeDelegate As _WMPCoreEvents_CurrentPlaylistChangeEventHandler
	Public m_CurrentPlaylistItemAvailableDelegate As _WMPCoreEvents_CurrentPlaylistItemAvailableEventHandler
	Public m_MediaChangeDelegate As _WMPCoreEvents_MediaChangeEventHandler
	Public m_CurrentMediaItemAvailableDelegate As _WMPCoreEvents_CurrentMediaItemAvailableEventHandler
	Public m_CurrentItemChangeDelegate As _WMPCoreEvents_CurrentItemChangeEventHandler
	Public m_MediaCollectionChangeDelegate As _WMPCoreEvents_MediaCollectionChangeEventHandler
	Public m_MediaCollectionAttributeStringAddedDelegate As _WMPCoreEvents_MediaCollectionAttributeStringAddedEventHandler
	Public m_MediaCollectionAttributeStringRemovedDelegate As _WMPCoreEvents_MediaCollectionAttributeStringRemovedEventHandler
	Public m_MediaCollectionAttributeStringChangedDelegate As _WMPCoreEvents_MediaCollectionAttributeStringChangedEventHandler
	Public m_PlaylistCollectionChangeDelegate As _WMPCoreEvents_PlaylistCollectionChangeEventHandler
	Public m_PlaylistCollectionPlaylistAddedDelegate As _WMPCoreEvents_PlaylistCollectionPlaylistAddedEventHandler
	Public m_PlaylistCollectionPlaylistRemovedDelegate As _WMPCoreEvents_PlaylistCollectionPlaylistRemovedEventHandler
	Public m_PlaylistCollectionPlaylistSetAsDeletedDelegate As _WMPCoreEvents_PlaylistCollectionPlaylistSetAsDeletedEventHandler
	Public m_ModeChangeDelegate As _WMPCoreEvents_ModeChangeEventHandler
	Public m_MediaErrorDelegate As _WMPCoreEvents_MediaErrorEventHandler
	Public m_OpenPlaylistSwitchDelegate As _WMPCoreEvents_OpenPlaylistSwitchEventHandler
	''' <summary>
	''' The constructor sets this to zero, and no method of this class reads or writes it after
	''' that; its value is left to whatever code holds the instance.
	''' </summary>
	Public m_dwCookie As Integer
	
	''' <summary>
	''' Every event method follows this pattern: test the field, then call Invoke with exactly the
	''' received arguments, returning nothing to the caller. A handler's exception is not caught
	''' here, so it propagates out of the method to whoever raised the event.
	''' </summary>
	Public Sub DomainChange(ByVal strD As String) Implements _WMPCoreEvents.DomainChange
		If m_DomainChangeDelegate IsNot Nothing Then
			m_DomainChangeDelegate.Invoke(strD)
		End If
	End Sub
	
	''' <summary>
	''' Passes on the collection as a late-bound Object, along with the change kind and the index,
	''' all untouched. Nothing checks that the index lies within the collection.
	''' </summary>
	Public Sub StringCollectionChange(ByVal pdispStringCollection As Object, ByVal change As WMPStringCollectionChangeEventType, ByVal lCollectionIndex As Integer) Implements _WMPCoreEvents.StringCollectionChange
		If m_StringCollectionChangeDelegate IsNot Nothing Then
			m_StringCollectionChangeDelegate.Invoke(pdispStringCollection, change, lCollectionIndex)
		End If
	End Sub
	
	Public Sub MediaCollectionMediaAdded(ByVal pdispMedia As Object) Implements _WMPCoreEvents.MediaCollectionMediaAdded
		If m_MediaCollectionMediaAddedDelegate IsNot Nothing Then
			m_MediaCollectionMediaAddedDelegate.Invoke(pdispMedia)
		End If
	End Sub
	
	Public Sub MediaCollectionMediaRemoved(ByVal pdispMedia As Object) Implements _WMPCoreEvents.MediaCollectionMediaRemoved
		If m_MediaCollectionMediaRemovedDelegate IsNot Nothing Then
			m_MediaCollectionMediaRemovedDelegate.Invoke(pdispMedia)
		End If
	End Sub
	
	''' <summary>
	''' The new state arrives as a plain Integer and is not mapped to any enumeration, so handlers
	''' must interpret the numeric value themselves.
	''' </summary>
	Public Sub OpenStateChange(ByVal newState As Integer) Implements _WMPCoreEvents.OpenStateChange
		If m_OpenStateChangeDelegate IsNot Nothing Then
			m_OpenStateChangeDelegate.Invoke(newState)
		End If
	End Sub
	
	''' <summary>
	''' Same shape as OpenStateChange: a raw Integer state relayed as received, with repeated values
	''' not filtered out.
	''' </summary>
	Public Sub PlayStateChange(ByVal newState As Integer) Implements _WMPCoreEvents.PlayStateChange
		If m_PlayStateChangeDelegate IsNot Nothing Then
			m_PlayStateChangeDelegate.Invoke(newState)
		End If
	End Sub
	
	Public Sub AudioLanguageChange(ByVal langID As Integer) Implements _WMPCoreEvents.AudioLanguageChange
		If m_AudioLanguageChangeDelegate IsNot Nothing Then
			m_AudioLanguageChangeDelegate.Invoke(langID)
		End If
	End Sub
	
	Public Sub StatusChange() Implements _WMPCoreEvents.StatusChange
		If m_StatusChangeDelegate IsNot Nothing Then
			m_StatusChangeDelegate.Invoke()
		End If
	End Sub
	
	''' <summary>
	''' Both strings are relayed as received, including Nothing or empty values, since no argument
	''' is checked.
	''' </summary>
	Public Sub ScriptCommand(ByVal scType As String, ByVal param As String) Implements _WMPCoreEvents.ScriptCommand
		If m_ScriptCommandDelegate IsNot Nothing Then
			m_ScriptCommandDelegate.Invoke(scType, param)
		End If
	End Sub
	
	Public Sub NewStream() Implements _WMPCoreEvents.NewStream
		If m_NewStreamDelegate IsNot Nothing Then
			m_NewStreamDelegate.Invoke()
		End If
	End Sub
	
	Public Sub Disconnect(ByVal result As Integer) Implements _WMPCoreEvents.Disconnect
		If m_DisconnectDelegate IsNot Nothing Then
			m_DisconnectDelegate.Invoke(result)
		End If
	End Sub
	
	''' <summary>
	''' The single Boolean is forwarded so that one handler serves both edges of the event. The
	''' method keeps no record of which edge came last.
	''' </summary>
	Public Sub Buffering(ByVal start As Boolean) Implements _WMPCoreEvents.Buffering
		If m_BufferingDelegate IsNot Nothing Then
			m_BufferingDelegate.Invoke(start)
		End If
	End Sub
	
	''' <summary>
	''' Error is a reserved word in Visual Basic, so the brackets let the method carry the same name
	''' as the interface member it implements.
	''' </summary>
	Public Sub [Error]() Implements _WMPCoreEvents.Error
		If m_ErrorDelegate IsNot Nothing Then
			m_ErrorDelegate.Invoke()
		End If
	End Sub
	
	''' <summary>
	''' Forwards three values in the order type, parameter, description. Because the first two are
	''' both Integer, reordering them here would still compile and would silently hand handlers the
	''' wrong values.
	''' </summary>
	Public Sub Warning(ByVal warningType As Integer, ByVal param As Integer, ByVal description As String) Implements _WMPCoreEvents.Warning
		If m_WarningDelegate IsNot Nothing Then
			m_WarningDelegate.Invoke(warningType, param, description)
		End If
	End Sub
	
	Public Sub EndOfStream(ByVal result As Integer) Implements _WMPCoreEvents.EndOfStream
		If m_EndOfStreamDelegate IsNot Nothing Then
			m_EndOfStreamDelegate.Invoke(result)
		End If
	End Sub
	
	''' <summary>
	''' Both positions are Double and go out old first, then new. Since the types match, swapping
	''' them would still compile, so the order must follow the interface signature.
	''' </summary>
	Public Sub PositionChange(ByVal oldPosition As Double, ByVal newPosition As Double) Implements _WMPCoreEvents.PositionChange
		If m_PositionChangeDelegate IsNot Nothing Then
			m_PositionChangeDelegate.Invoke(oldPosition, newPosition)
		End If
	End Sub
	
	Public Sub MarkerHit(ByVal markerNum As Integer) Implements _WMPCoreEvents.MarkerHit
		If m_MarkerHitDelegate IsNot Nothing Then
			m_MarkerHitDelegate.Invoke(markerNum)
		End If
	End Sub
	
	Public Sub DurationUnitChange(ByVal newDurationUnit As Integer) Implements _WMPCoreEvents.DurationUnitChange
		If m_DurationUnitChangeDelegate IsNot Nothing Then
			m_DurationUnitChangeDelegate.Invoke(newDurationUnit)
		End If
	End Sub
	
	Public Sub CdromMediaChange(ByVal cdromNum As Integer) Implements _WMPCoreEvents.CdromMediaChange
		If m_CdromMediaChangeDelegate IsNot Nothing Then
			m_CdromMediaChangeDelegate.Invoke(cdromNum)
		End If
	End Sub
	
	''' <summary>
	''' The playlist is handed over as Object, and with Option Strict Off a handler can call members
	''' on it through late binding.
	''' </summary>
	Public Sub PlaylistChange(ByVal Playlist As Object, ByVal change As WMPPlaylistChangeEventType) Implements _WMPCoreEvents.PlaylistChange
		If m_PlaylistChangeDelegate IsNot Nothing Then
			m_PlaylistChangeDelegate.Invoke(Playlist, change)
		End If
	End Sub
	
	Public Sub CurrentPlaylistChange(ByVal change As WMPPlaylistChangeEventType) Implements _WMPCoreEvents.CurrentPlaylistChange
		If m_CurrentPlaylistChangeDelegate IsNot Nothing Then
			m_CurrentPlaylistChangeDelegate.Invoke(change)
		End If
	End Sub
	
	Public Sub CurrentPlaylistItemAvailable(ByVal bstrItemName As String) Implements _WMPCoreEvents.CurrentPlaylistItemAvailable
		If m_CurrentPlaylistItemAvailableDelegate IsNot Nothing Then
			m_CurrentPlaylistItemAvailableDelegate.Invoke(bstrItemName)
		End If
	End Sub
	
	''' <summary>
	''' Like the other Object arguments in this class, the media item is passed on as the same
	''' reference the method received.
	''' </summary>
	Public Sub MediaChange(ByVal Item As Object) Implements _WMPCoreEvents.MediaChange
		If m_MediaChangeDelegate IsNot Nothing Then
			m_MediaChangeDelegate.Invoke(Item)
		End If
	End Sub
	
	Public Sub CurrentMediaItemAvailable(ByVal bstrItemName As String) Implements _WMPCoreEvents.CurrentMediaItemAvailable
		If m_CurrentMediaItemAvailableDelegate IsNot Nothing Then
			m_CurrentMediaItemAvailableDelegate.Invoke(bstrItemName)
		End If
	End Sub
	
	''' <summary>
	''' Handlers here receive the item object itself, whereas CurrentMediaItemAvailable carries only
	''' a name string.
	''' </summary>
	Public Sub CurrentItemChange(ByVal pdispMedium As Object) Implements _WMPCoreEvents.CurrentItemChange
		If m_CurrentItemChangeDelegate IsNot Nothing Then
			m_CurrentItemChangeDelegate.Invoke(pdispMedium)
		End If
	End Sub
	
	Public Sub MediaCollectionChange() Implements _WMPCoreEvents.MediaCollectionChange
		If m_MediaCollectionChangeDelegate IsNot Nothing Then
			m_MediaCollectionChangeDelegate.Invoke()
		End If
	End Sub
	
	Public Sub MediaCollectionAttributeStringAdded(ByVal bstrAttribName As String, ByVal bstrAttribVal As String) Implements _WMPCoreEvents.MediaCollectionAttributeStringAdded
		If m_MediaCollectionAttributeStringAddedDelegate IsNot Nothing Then
			m_MediaCollectionAttributeStringAddedDelegate.Invoke(bstrAttribName, bstrAttribVal)
		End If
	End Sub
	
	Public Sub MediaCollectionAttributeStringRemoved(ByVal bstrAttribName As String, ByVal bstrAttribVal As String) Implements _WMPCoreEvents.MediaCollectionAttributeStringRemoved
		If m_MediaCollectionAttributeStringRemovedDelegate IsNot Nothing Then
			m_MediaCollectionAttributeStringRemovedDelegate.Invoke(bstrAttribName, bstrAttribVal)
		End If
	End Sub
	
	''' <summary>
	''' Three strings go out in the order name, old value, new value. As with PositionChange, the
	''' shared type means a mix-up would go unnoticed by the compiler.
	''' </summary>
	Public Sub MediaCollectionAttributeStringChanged(ByVal bstrAttribName As String, ByVal bstrOldAttribVal As String, ByVal bstrNewAttribVal As String) Implements _WMPCoreEvents.MediaCollectionAttributeStringChanged
		If m_MediaCollectionAttributeStringChangedDelegate IsNot Nothing Then
			m_MediaCollectionAttributeStringChangedDelegate.Invoke(bstrAttribName, bstrOldAttribVal, bstrNewAttribVal)
		End If
	End Sub
	
	Public Sub PlaylistCollectionChange() Implements _WMPCoreEvents.PlaylistCollectionChange
		If m_PlaylistCollectionChangeDelegate IsNot Nothing Then
			m_PlaylistCollectionChangeDelegate.Invoke()
		End If
	End Sub
	
	Public Sub PlaylistCollectionPlaylistAdded(ByVal bstrPlaylistName As String) Implements _WMPCoreEvents.PlaylistCollectionPlaylistAdded
		If m_PlaylistCollectionPlaylistAddedDelegate IsNot Nothing Then
			m_PlaylistCollectionPlaylistAddedDelegate.Invoke(bstrPlaylistName)
		End If
	End Sub
	
	Public Sub PlaylistCollectionPlaylistRemoved(ByVal bstrPlaylistName As String) Implements _WMPCoreEvents.PlaylistCollectionPlaylistRemoved
		If m_PlaylistCollectionPlaylistRemovedDelegate IsNot Nothing Then
			m_PlaylistCollectionPlaylistRemovedDelegate.Invoke(bstrPlaylistName)
		End If
	End Sub
	
	''' <summary>
	''' The name and the flag are relayed together, and the method treats True and False alike.
	''' </summary>
	Public Sub PlaylistCollectionPlaylistSetAsDeleted(ByVal bstrPlaylistName As String, ByVal varfIsDeleted As Boolean) Implements _WMPCoreEvents.PlaylistCollectionPlaylistSetAsDeleted
		If m_PlaylistCollectionPlaylistSetAsDeletedDelegate IsNot Nothing Then
			m_PlaylistCollectionPlaylistSetAsDeletedDelegate.Invoke(bstrPlaylistName, varfIsDeleted)
		End If
	End Sub
	
	Public Sub ModeChange(ByVal ModeName As String, ByVal NewValue As Boolean) Implements _WMPCoreEvents.ModeChange
		If m_ModeChangeDelegate IsNot Nothing Then
			m_ModeChangeDelegate.Invoke(ModeName, NewValue)
		End If
	End Sub
	
	''' <summary>
	''' The object that failed is passed along; this method neither inspects it nor keeps it.
	''' </summary>
	Public Sub MediaError(ByVal pMediaObject As Object) Implements _WMPCoreEvents.MediaError
		If m_MediaErrorDelegate IsNot Nothing Then
			m_MediaErrorDelegate.Invoke(pMediaObject)
		End If
	End Sub
	
	''' <summary>
	''' This is the last event method. Any member added to _WMPCoreEvents needs a method here with a
	''' matching Implements clause, plus its own field, or the class will not compile.
	''' </summary>
	Public Sub OpenPlaylistSwitch(ByVal pItem As Object) Implements _WMPCoreEvents.OpenPlaylistSwitch
		If m_OpenPlaylistSwitchDelegate IsNot Nothing Then
			m_OpenPlaylistSwitchDelegate.Invoke(pItem)
		End If
	End Sub
	
	''' <summary>
	''' Friend limits construction to code in this assembly. The assignments give every field the
	''' same value .NET would give by default, so each new instance starts with cookie zero and
	''' every event unsubscribed.
	''' </summary>
	Friend Sub New()
		m_dwCookie = 0
		m_DomainChangeDelegate = Nothing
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
