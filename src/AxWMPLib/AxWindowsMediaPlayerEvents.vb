' Defines plain carrier classes that each bundle the arguments of one event into a single object,
' so a handler receives one value instead of a parameter list. Every class has the same shape:
' public mutable fields, plus one constructor that copies each argument into the field of the same
' name with no checks, conversion or defaults. Each class declares only a parameterized Sub New,
' so the compiler supplies no parameterless constructor and every value must be given at creation.
' Field types mirror the WMPLib interfaces and enumerations they carry, with Object where a member
' is passed late-bound.
Namespace AxWMPLib
Public Class _WMPOCXEvents_DomainChangeEvent
    Public strDomain As String
    Sub New(ByVal strDomain As String)
        ' Me. is required because the parameter has the same name as the field; a bare strDomain =
        ' strDomain would assign the parameter to itself and leave the field Nothing.
        Me.strDomain = strDomain
    End Sub
End Class

Public Class _WMPOCXEvents_ClickEvent
    ''' <summary>
    ''' Button and shift values are kept as the Short passed in; nothing decodes or validates them,
    ''' so any bit combination a caller supplies survives unchanged.
    ''' </summary>
    Public nButton As Short
    Public nShiftState As Short
    ''' <summary>
    ''' Coordinates are whole-number Integer fields and the constructor does no conversion, so any
    ''' fractional position must already be rounded or truncated by the caller.
    ''' </summary>
    Public fX As Integer
    Public fY As Integer

    Sub New(ByVal nButton As Short, _
    ByVal nShiftState As Short, _
    ByVal fX As Integer, _
    ByVal fY As Integer)

        Me.nButton = nButton
        Me.nShiftState = nShiftState
        Me.fX = fX
        Me.fY = fY
    End Sub
End Class

''' <summary>
''' Same fields and constructor as the click class, kept as a separate type, so code written for one
''' event's argument cannot be handed the other's.
''' </summary>
Public Class _WMPOCXEvents_DoubleClickEvent
    Public nButton As Short
    Public nShiftState As Short
    Public fX As Integer
    Public fY As Integer

    Sub New(ByVal nButton As Short, _
    ByVal nShiftState As Short, _
    ByVal fX As Integer, _
    ByVal fY As Integer)

        Me.nButton = nButton
        Me.nShiftState = nShiftState
        Me.fX = fX
        Me.fY = fY
    End Sub
End Class

Public Class _WMPOCXEvents_KeyDownEvent
    ''' <summary>
    ''' Key code and shift state are stored exactly as passed, with no mapping to any key
    ''' enumeration.
    ''' </summary>
    Public nKeyCode As Short
    Public nShiftState As Short

    Sub New(ByVal nKeyCode As Short, _
            ByVal nShiftState As Short)

        Me.nKeyCode = nKeyCode
        Me.nShiftState = nShiftState
    End Sub
End Class

Public Class _WMPOCXEvents_KeyPressEvent

    ''' <summary>
    ''' Only one value is carried here, unlike the key down and key up classes, which also hold a
    ''' shift state.
    ''' </summary>
    Public nKeyAscii As Short

    Sub New(ByVal nKeyAscii As Short)

        Me.nKeyAscii = nKeyAscii
    End Sub
End Class

Public Class _WMPOCXEvents_KeyUpEvent

    ''' <summary>
    ''' Mirrors the key down class field for field, so handlers for both can share logic that reads
    ''' nKeyCode and nShiftState.
    ''' </summary>
    Public nKeyCode As Short
    Public nShiftState As Short

    Sub New(ByVal nKeyCode As Short, _
            ByVal nShiftState As Short)

        Me.nKeyCode = nKeyCode
        Me.nShiftState = nShiftState
    End Sub
End Class

Public Class _WMPOCXEvents_MouseDownEvent

    ''' <summary>
    ''' Same four fields as the click classes; the mouse down, move and up classes differ only by
    ''' type.
    ''' </summary>
    Public nButton As Short
    Public nShiftState As Short
    Public fX As Integer
    Public fY As Integer

    Sub New(ByVal nButton As Short, _
        ByVal nShiftState As Short, _
        ByVal fX As Integer, _
        ByVal fY As Integer)

        Me.nButton = nButton
        Me.nShiftState = nShiftState
        Me.fX = fX
        Me.fY = fY
    End Sub
End Class

Public Class _WMPOCXEvents_MouseMoveEvent
    ''' <summary>
    ''' No rule ties nButton to the event kind, so zero or any other value is stored like the rest.
    ''' </summary>
    Public nButton As Short
    Public nShiftState As Short
    Public fX As Integer
    Public fY As Integer

    Sub New(ByVal nButton As Short, _
        ByVal nShiftState As Short, _
        ByVal fX As Integer, _
        ByVal fY As Integer)

        Me.nButton = nButton
        Me.nShiftState = nShiftState
        Me.fX = fX
        Me.fY = fY
    End Sub
End Class

Public Class _WMPOCXEvents_MouseUpEvent
    Public nButton As Short
    Public nShiftState As Short
    Public fX As Integer
    Public fY As Integer

    Sub New(ByVal nButton As Short, _
        ByVal nShiftState As Short, _
        ByVal fX As Integer, _
        ByVal fY As Integer)

        Me.nButton = nButton
        Me.nShiftState = nShiftState
        Me.fX = fX
        Me.fY = fY
    End Sub
End Class

Public Class _WMPOCXEvents_DeviceConnectEvent
    ''' <summary>
    ''' The field holds the same reference the caller passed, not a copy, so changes made later
    ''' through that device object are visible via this field.
    ''' </summary>
    Public pDevice As WMPLib.IWMPSyncDevice

    Sub New(ByVal pDevice As WMPLib.IWMPSyncDevice)

        Me.pDevice = pDevice

    End Sub
End Class

Public Class _WMPOCXEvents_DeviceDisconnectEvent
    Public pDevice As WMPLib.IWMPSyncDevice

    Sub New(ByVal pDevice As WMPLib.IWMPSyncDevice)

        Me.pDevice = pDevice
    End Sub
End Class

Public Class _WMPOCXEvents_DeviceStatusChangeEvent

    Public pDevice As WMPLib.IWMPSyncDevice
    ''' <summary>
    ''' An enumeration field accepts any value of its underlying integer type, named or not; nothing
    ''' here checks newStatus against the enumeration's members.
    ''' </summary>
    Public newStatus As WMPLib.WMPDeviceStatus

    Sub New(ByVal pDevice As WMPLib.IWMPSyncDevice, _
            ByVal newStatus As WMPLib.WMPDeviceStatus)

        Me.pDevice = pDevice
        Me.newStatus = newStatus
    End Sub
End Class

Public Class _WMPOCXEvents_DeviceSyncStateChangeEvent

    Public pDevice As WMPLib.IWMPSyncDevice
    ''' <summary>
    ''' The device and its new sync state are captured together, so a handler does not need to query
    ''' the device again for the state that triggered the event.
    ''' </summary>
    Public newState As WMPLib.WMPSyncState

    Sub New(ByVal pDevice As WMPLib.IWMPSyncDevice, _
            ByVal newState As WMPLib.WMPSyncState)

        Me.pDevice = pDevice
        Me.newState = newState
    End Sub
End Class

Public Class _WMPOCXEvents_DeviceSyncErrorEvent

    Public pDevice As WMPLib.IWMPSyncDevice
    ''' <summary>
    ''' Typed as Object, so a handler must cast or use late binding to reach the media members;
    ''' Nothing is stored without complaint.
    ''' </summary>
    Public pMedia As Object

    Sub New(ByVal pDevice As WMPLib.IWMPSyncDevice, _
            ByVal pMedia As Object)

        Me.pDevice = pDevice
        Me.pMedia = pMedia
    End Sub
End Class

Public Class _WMPOCXEvents_CreatePartnershipCompleteEvent

    Public pDevice As WMPLib.IWMPSyncDevice
    ''' <summary>
    ''' Kept as a raw 32-bit signed Integer; deciding success or failure is left to whoever reads
    ''' the field.
    ''' </summary>
    Public hrResult As Integer

    Sub New(ByVal pDevice As WMPLib.IWMPSyncDevice, _
            ByVal hrResult As Integer)

        Me.pDevice = pDevice
        Me.hrResult = hrResult
    End Sub
End Class

Public Class _WMPOCXEvents_DeviceEstimationEvent

    Public pDevice As WMPLib.IWMPSyncDevice
    Public hrResult As Integer
    ''' <summary>
    ''' VB Long is 64-bit signed; the used and total estimates are independent fields with no check
    ''' that used stays within total, for example 700 used against 500 total would be stored as is.
    ''' </summary>
    Public qwEstimatedUsedSpace As Long
    Public qwEstimatedSpace As Long

    ''' <summary>
    ''' This parameter line has no trailing underscore and relies on implicit line continuation
    ''' after the comma, while the following lines still use explicit continuations; both forms
    ''' compile.
    ''' </summary>
    Sub New(ByVal pDevice As WMPLib.IWMPSyncDevice,
            ByVal hrResult As Integer, _
            ByVal qwEstimatedUsedSpace As Long, _
            ByVal qwEstimatedSpace As Long)

        Me.pDevice = pDevice
        Me.hrResult = hrResult
        Me.qwEstimatedUsedSpace = qwEstimatedUsedSpace
        Me.qwEstimatedSpace = qwEstimatedSpace
    End Sub
End Class

Public Class _WMPOCXEvents_CdromRipStateChangeEvent

    Public pCdromRip As WMPLib.IWMPCdromRip
    ''' <summary>
    ''' The rip state is stored as received; transitions between states are not tracked, so two
    ''' consecutive events may carry the same value.
    ''' </summary>
    Public wmprs As WMPLib.WMPRipState

    Sub New(ByVal pCdromRip As WMPLib.IWMPCdromRip, _
            ByVal wmprs As WMPLib.WMPRipState)

        Me.pCdromRip = pCdromRip
        Me.wmprs = wmprs
    End Sub
End Class

Public Class _WMPOCXEvents_CdromRipMediaErrorEvent

    Public pCdromRip As WMPLib.IWMPCdromRip
    Public pMedia As Object

    Sub New(ByVal pCdromRip As WMPLib.IWMPCdromRip, _
            ByVal pMedia As Object)

        Me.pCdromRip = pCdromRip
        Me.pMedia = pMedia
    End Sub
End Class

Public Class _WMPOCXEvents_CdromBurnStateChangeEvent

    ''' <summary>
    ''' Burn events carry the burn interface reference rather than a device, so handlers reach the
    ''' burn operation directly from this field.
    ''' </summary>
    Public pCdromBurn As WMPLib.IWMPCdromBurn
    Public wmpbs As WMPLib.WMPBurnState

    Sub New(ByVal pCdromBurn As WMPLib.IWMPCdromBurn, _
            ByVal wmpbs As WMPLib.WMPBurnState)

        Me.pCdromBurn = pCdromBurn
        Me.wmpbs = wmpbs
    End Sub
End Class

Public Class _WMPOCXEvents_CdromBurnMediaErrorEvent

    Public pCdromBurn As WMPLib.IWMPCdromBurn
    Public pMedia As Object

    Sub New(ByVal pCdromBurn As WMPLib.IWMPCdromBurn, _
            ByVal pMedia As Object)

        Me.pCdromBurn = pCdromBurn
        Me.pMedia = pMedia
    End Sub
End Class

Public Class _WMPOCXEvents_CdromBurnErrorEvent

    Public pCdromBurn As WMPLib.IWMPCdromBurn
    ''' <summary>
    ''' The error is a plain Integer code, separate from the media error class that carries an
    ''' Object instead.
    ''' </summary>
    Public hrError As Integer

    Sub New(ByVal pCdromBurn As WMPLib.IWMPCdromBurn, _
            ByVal hrError As Integer)

        Me.pCdromBurn = pCdromBurn
        Me.hrError = hrError
    End Sub
End Class

Public Class _WMPOCXEvents_LibraryConnectEvent

    ''' <summary>
    ''' Connect and disconnect use distinct types with the same single field, so a handler tells
    ''' them apart only by type.
    ''' </summary>
    Public pLibrary As WMPLib.IWMPLibrary

    Sub New(ByVal pLibrary As WMPLib.IWMPLibrary)

        Me.pLibrary = pLibrary
    End Sub
End Class

Public Class _WMPOCXEvents_LibraryDisconnectEvent

    Public pLibrary As WMPLib.IWMPLibrary

    Sub New(ByVal pLibrary As WMPLib.IWMPLibrary)

        Me.pLibrary = pLibrary
    End Sub
End Class

Public Class _WMPOCXEvents_FolderScanStateChangeEvent
    ''' <summary>
    ''' Only the scan state is carried; no folder or library reference accompanies it.
    ''' </summary>
    Public wmpfss As WMPLib.WMPFolderScanState

    Sub New(ByVal wmpfss As WMPLib.WMPFolderScanState)

        Me.wmpfss = wmpfss
    End Sub
End Class

Public Class _WMPOCXEvents_StringCollectionChangeEvent

    Public pdispStringCollection As Object
    Public change As WMPLib.WMPStringCollectionChangeEventType
    ''' <summary>
    ''' No range check against the collection's size is done, so a negative or out-of-date index is
    ''' stored as given.
    ''' </summary>
    Public lCollectionIndex As Integer

    Sub New(ByVal pdispStringCollection As Object, _
            ByVal change As WMPLib.WMPStringCollectionChangeEventType, _
            ByVal lCollectionIndex As Integer)

        Me.pdispStringCollection = pdispStringCollection
        Me.change = change
        Me.lCollectionIndex = lCollectionIndex
    End Sub
End Class

Public Class _WMPOCXEvents_MediaCollectionMediaAddedEvent

    Public pdispMedia As Object

    Sub New(ByVal pdispMedia As Object)

        Me.pdispMedia = pdispMedia
    End Sub
End Class

Public Class _WMPOCXEvents_MediaCollectionMediaRemovedEvent

    Public pdispMedia As Object

    Sub New(ByVal pdispMedia As Object)

        Me.pdispMedia = pdispMedia
    End Sub
End Class

Public Class _WMPOCXEvents_OpenStateChangeEvent
    ''' <summary>
    ''' Held as a plain Integer rather than an enumeration, so no named values constrain what may be
    ''' stored.
    ''' </summary>
    Public newState As Integer

    Sub New(ByVal newState As Integer)
        Me.newState = newState
    End Sub
End Class

Public Class _WMPOCXEvents_PlayStateChangeEvent
    Public newState As Integer

    Sub New(ByVal newState As Integer)
        Me.newState = newState
    End Sub
End Class

Public Class _WMPOCXEvents_AudioLanguageChangeEvent
    Public langID As Integer

    Sub New(ByVal langID As Integer)
        Me.langID = langID
    End Sub
End Class

Public Class _WMPOCXEvents_ScriptCommandEvent
    ''' <summary>
    ''' Both strings are stored exactly as given, with Nothing accepted for either.
    ''' </summary>
    Public scType As String
    Public param As String

    Sub New(ByVal scType As String, _
            ByVal param As String)

        Me.scType = scType
        Me.param = param
    End Sub
End Class

Public Class _WMPOCXEvents_DisconnectEvent
    Public result As Integer

    Sub New(ByVal result As Integer)
        Me.result = result
    End Sub
End Class

Public Class _WMPOCXEvents_BufferingEvent
    ''' <summary>
    ''' A single Boolean serves for both the start and the end of buffering, so one class covers
    ''' both transitions.
    ''' </summary>
    Public start As Boolean

    Sub New(ByVal start As Boolean)
        Me.start = start
    End Sub
End Class

Public Class _WMPOCXEvents_WarningEvent

    ''' <summary>
    ''' Type, numeric parameter and text are independent; none is derived from or checked against
    ''' another.
    ''' </summary>
    Public warningType As Integer
    Public param As Integer
    Public description As String

    Sub New(ByVal warningType As Integer, _
            ByVal param As Integer, _
            ByVal description As String)

        Me.warningType = warningType
        Me.param = param
        Me.description = description
    End Sub
End Class

Public Class _WMPOCXEvents_EndOfStreamEvent
    Public result As Integer

    Sub New(ByVal result As Integer)
        Me.result = result
    End Sub
End Class

Public Class _WMPOCXEvents_PositionChangeEvent

    ''' <summary>
    ''' Both positions are kept so a handler can work out the jump itself: old 12.5 and new 30.0
    ''' give 30.0 - 12.5 = 17.5 in the caller's unit, and a negative result means the new position
    ''' is earlier.
    ''' </summary>
    Public oldPosition As Double
    Public newPosition As Double

    Sub New(ByVal oldPosition As Double, _
            ByVal newPosition As Double)

        Me.oldPosition = oldPosition
        Me.newPosition = newPosition
    End Sub
End Class

Public Class _WMPOCXEvents_MarkerHitEvent
    ''' <summary>
    ''' Carries only the marker number; resolving it to a marker's details requires a lookup
    ''' elsewhere.
    ''' </summary>
    Public markerNum As Integer

    Sub New(ByVal markerNum As Integer)
        Me.markerNum = markerNum
    End Sub
End Class

Public Class _WMPOCXEvents_DurationUnitChangeEvent
    Public newDurationUnit As Integer

    Sub New(ByVal newDurationUnit As Integer)
        Me.newDurationUnit = newDurationUnit
    End Sub
End Class

Public Class _WMPOCXEvents_CdromMediaChangeEvent
    Public cdromNum As Integer

    Sub New(ByVal cdromNum As Integer)
        Me.cdromNum = cdromNum
    End Sub
End Class

Public Class _WMPOCXEvents_PlaylistChangeEvent

    Public playlist As Object
    ''' <summary>
    ''' The playlist is Object and must be cast before use; the change kind travels alongside it as
    ''' an enumeration.
    ''' </summary>
    Public change As WMPLib.WMPPlaylistChangeEventType

    Sub New(ByVal playlist As Object, _
            ByVal change As WMPLib.WMPPlaylistChangeEventType)

        Me.playlist = playlist
        Me.change = change
    End Sub
End Class

Public Class _WMPOCXEvents_CurrentPlaylistChangeEvent

    ''' <summary>
    ''' Unlike the playlist change class, only the kind of change is carried here, with no playlist
    ''' reference.
    ''' </summary>
    Public change As WMPLib.WMPPlaylistChangeEventType

    Sub New(ByVal change As WMPLib.WMPPlaylistChangeEventType)

        Me.change = change
    End Sub
End Class

Public Class _WMPOCXEvents_CurrentPlaylistItemAvailableEvent
    ''' <summary>
    ''' Carries an item name string rather than a media object, so the handler must resolve the item
    ''' by name itself.
    ''' </summary>
    Public bstrItemName As String

    Sub New(ByVal bstrItemName As String)
        Me.bstrItemName = bstrItemName
    End Sub
End Class

Public Class _WMPOCXEvents_MediaChangeEvent
    Public item As Object

    Sub New(ByVal item As Object)
        Me.item = item
    End Sub
End Class

Public Class _WMPOCXEvents_CurrentMediaItemAvailableEvent
    Public bstrItemName As String

    Sub New(ByVal bstrItemName As String)
        Me.bstrItemName = bstrItemName
    End Sub
End Class

Public Class _WMPOCXEvents_CurrentItemChangeEvent
    Public pdispMedia As Object

    Sub New(ByVal pdispMedia As Object)
        Me.pdispMedia = pdispMedia
    End Sub
End Class

Public Class _WMPOCXEvents_MediaCollectionAttributeStringAddedEvent

    Public bstrAttribName As String
    Public bstrAttribVal As String

    Sub New(ByVal bstrAttribName As String, _
            ByVal bstrAttribVal As String)

        Me.bstrAttribName = bstrAttribName
        Me.bstrAttribVal = bstrAttribVal
    End Sub
End Class

Public Class _WMPOCXEvents_MediaCollectionAttributeStringRemovedEvent

    Public bstrAttribName As String
    Public bstrAttribVal As String

    Sub New(ByVal bstrAttribName As String, _
            ByVal bstrAttribVal As String)

        Me.bstrAttribName = bstrAttribName
        Me.bstrAttribVal = bstrAttribVal
    End Sub
End Class

Public Class _WMPOCXEvents_MediaCollectionAttributeStringChangedEvent

    Public bstrAttribName As String
    ''' <summary>
    ''' Old and new values are both stored, so a handler can compare them without keeping its own
    ''' copy of the previous value.
    ''' </summary>
    Public bstrOldAttribVal As String
    Public bstrNewAttribVal As String

    Sub New(ByVal bstrAttribName As String, _
            ByVal bstrOldAttribVal As String, _
            ByVal bstrNewAttribVal As String)

        Me.bstrAttribName = bstrAttribName
        Me.bstrOldAttribVal = bstrOldAttribVal
        Me.bstrNewAttribVal = bstrNewAttribVal
    End Sub
End Class

Public Class _WMPOCXEvents_PlaylistCollectionPlaylistAddedEvent

    Public bstrPlaylistName As String

    Sub New(ByVal bstrPlaylistName As String)

        Me.bstrPlaylistName = bstrPlaylistName
    End Sub
End Class

Public Class _WMPOCXEvents_PlaylistCollectionPlaylistRemovedEvent

    Public bstrPlaylistName As String

    Sub New(ByVal bstrPlaylistName As String)

        Me.bstrPlaylistName = bstrPlaylistName
    End Sub
End Class

Public Class _WMPOCXEvents_PlaylistCollectionPlaylistSetAsDeletedEvent

    Public bstrPlaylistName As String
    ''' <summary>
    ''' Setting and clearing the deleted mark share this one type, told apart only by this flag.
    ''' </summary>
    Public varfIsDeleted As Boolean

    Sub New(ByVal bstrPlaylistName As String, _
            ByVal varfIsDeleted As Boolean)

        Me.bstrPlaylistName = bstrPlaylistName
        Me.varfIsDeleted = varfIsDeleted
    End Sub
End Class

Public Class _WMPOCXEvents_ModeChangeEvent

    Public modeName As String
    ''' <summary>
    ''' Pairs the mode's name with its new Boolean value; the class keeps no previous value.
    ''' </summary>
    Public newValue As Boolean

    Sub New(ByVal modeName As String, _
            ByVal newValue As Boolean)

        Me.modeName = modeName
        Me.newValue = newValue
    End Sub
End Class

Public Class _WMPOCXEvents_MediaErrorEvent
    ''' <summary>
    ''' Stored as Object with no type check, so anything the caller passes, including Nothing, is
    ''' kept.
    ''' </summary>
    Public pMediaObject As Object

    Sub New(ByVal pMediaObject As Object)
        Me.pMediaObject = pMediaObject
    End Sub
End Class

Public Class _WMPOCXEvents_OpenPlaylistSwitchEvent
    ''' <summary>
    ''' The item reference is held late-bound like the other Object fields and must be cast by the
    ''' reader.
    ''' </summary>
    Public pItem As Object

    Sub New(ByVal pItem As Object)
        Me.pItem = pItem
    End Sub
End Class
End Namespace
