Option Strict Off
Option Explicit On

Imports System
Imports System.Runtime.InteropServices

Namespace WMPLib
''' <summary>
''' Hidden from type library browsers, and with no class interface generated, COM sees this object
''' only through IWMPRegionalButtonEvents. That interface is what lets the player call it as an
''' event sink.
''' </summary>
<System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden), System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)> _
Public NotInheritable Class IWMPRegionalButtonEvents_SinkHelper
    Implements IWMPRegionalButtonEvents

    ''' <summary>
    ''' Each event has its own handler field. A field left as Nothing means that event is dropped.
    ''' These fields are public so code outside the class can attach or clear a handler.
    ''' </summary>
    Public m_onblurDelegate As IWMPRegionalButtonEvents_onblurEventHandler
    Public m_onfocusDelegate As IWMPRegionalButtonEvents_onfocusEventHandler
    Public m_onclickDelegate As IWMPRegionalButtonEvents_onclickEventHandler
    Public m_ondblclickDelegate As IWMPRegionalButtonEvents_ondblclickEventHandler
    ''' <summary>
    ''' The mouse and key events pass no arguments. A handler learns only that the event fired, not
    ''' the button, key or position.
    ''' </summary>
    Public m_onmousedownDelegate As IWMPRegionalButtonEvents_onmousedownEventHandler
    Public m_onmouseupDelegate As IWMPRegionalButtonEvents_onmouseupEventHandler
    Public m_onmousemoveDelegate As IWMPRegionalButtonEvents_onmousemoveEventHandler
    Public m_onmouseoverDelegate As IWMPRegionalButtonEvents_onmouseoverEventHandler
    Public m_onmouseoutDelegate As IWMPRegionalButtonEvents_onmouseoutEventHandler
    Public m_onkeypressDelegate As IWMPRegionalButtonEvents_onkeypressEventHandler
    Public m_onkeydownDelegate As IWMPRegionalButtonEvents_onkeydownEventHandler
    Public m_onkeyupDelegate As IWMPRegionalButtonEvents_onkeyupEventHandler

    '/ <summary>
    '/ Note that helpers should store the cookie in a public field so that users may access it
    '/ to call Unadvise.
    '/ </summary>
    Public m_dwCookie As Integer

    '/ <summary>
    '/ The helper must handle all events as methods. This handles the onblur event.
    '/ It calls the sink provided by the user.
    '/ </summary>
    Public Sub onblur() Implements IWMPRegionalButtonEvents.onblur
        ' Without this check, an event that arrives with no handler registered would throw
        ' NullReferenceException into the player's call. With it, the event returns silently.
        If Not m_onblurDelegate Is Nothing Then
            ' This call does not catch anything the handler throws. That exception leaves this
            ' method and goes back to the caller.
            m_onblurDelegate()
        End If
    End Sub


    '/ <summary>
    '/ The helper must handle all events as methods. This handles the onfocus event.
    '/ It calls the sink provided by the user.
    '/ </summary>
    Public Sub onfocus() Implements IWMPRegionalButtonEvents.onfocus
        If Not m_onfocusDelegate Is Nothing Then
            m_onfocusDelegate()
        End If
    End Sub


    '/ <summary>
    '/ The helper must handle all events as methods. This handles the onclick event.
    '/ It calls the sink provided by the user.
    '/ </summary>
    Public Sub onclick() Implements IWMPRegionalButtonEvents.onclick
        If Not m_onclickDelegate Is Nothing Then
            m_onclickDelegate()
        End If
    End Sub


    '/ <summary>
    '/ The helper must handle all events as methods. This handles the ondblclick event.
    '/ It calls the sink provided by the user.
    '/ </summary>
    Public Sub ondblclick() Implements IWMPRegionalButtonEvents.ondblclick
        If Not m_ondblclickDelegate Is Nothing Then
            m_ondblclickDelegate()
        End If
    End Sub


    '/ <summary>
    '/ The helper must handle all events as methods. This handles the onmousedown event.
    '/ It calls the sink provided by the user.
    '/ </summary>
    Public Sub onmousedown() Implements IWMPRegionalButtonEvents.onmousedown
        If Not m_onmousedownDelegate Is Nothing Then
            m_onmousedownDelegate()
        End If
    End Sub


    '/ <summary>
    '/ The helper must handle all events as methods. This handles the onmouseup event.
    '/ It calls the sink provided by the user.
    '/ </summary>
    Public Sub onmouseup() Implements IWMPRegionalButtonEvents.onmouseup
        If Not m_onmouseupDelegate Is Nothing Then
            m_onmouseupDelegate()
        End If
    End Sub


    '/ <summary>
    '/ The helper must handle all events as methods. This handles the onmousemove event.
    '/ It calls the sink provided by the user.
    '/ </summary>
    Public Sub onmousemove() Implements IWMPRegionalButtonEvents.onmousemove
        If Not m_onmousemoveDelegate Is Nothing Then
            m_onmousemoveDelegate()
        End If
    End Sub


    '/ <summary>
    '/ The helper must handle all events as methods. This handles the onmouseover event.
    '/ It calls the sink provided by the user.
    '/ </summary>
    Public Sub onmouseover() Implements IWMPRegionalButtonEvents.onmouseover
        If Not m_onmouseoverDelegate Is Nothing Then
            m_onmouseoverDelegate()
        End If
    End Sub


    '/ <summary>
    '/ The helper must handle all events as methods. This handles the onmouseout event.
    '/ It calls the sink provided by the user.
    '/ </summary>
    Public Sub onmouseout() Implements IWMPRegionalButtonEvents.onmouseout
        If Not m_onmouseoutDelegate Is Nothing Then
            m_onmouseoutDelegate()
        End If
    End Sub


    '/ <summary>
    '/ The helper must handle all events as methods. This handles the onkeypress event.
    '/ It calls the sink provided by the user.
    '/ </summary>
    Public Sub onkeypress() Implements IWMPRegionalButtonEvents.onkeypress
        If Not m_onkeypressDelegate Is Nothing Then
            m_onkeypressDelegate()
        End If
    End Sub


    '/ <summary>
    '/ The helper must handle all events as methods. This handles the onkeydown event.
    '/ It calls the sink provided by the user.
    '/ </summary>
    Public Sub onkeydown() Implements IWMPRegionalButtonEvents.onkeydown
        If Not m_onkeydownDelegate Is Nothing Then
            m_onkeydownDelegate()
        End If
    End Sub


    '/ <summary>
    '/ The helper must handle all events as methods. This handles the onkeyup event.
    '/ It calls the sink provided by the user.
    '/ </summary>
    Public Sub onkeyup() Implements IWMPRegionalButtonEvents.onkeyup
        If Not m_onkeyupDelegate Is Nothing Then
            m_onkeyupDelegate()
        End If
    End Sub


    ''' <summary>
    ''' Friend limits construction to this assembly. Every event starts unhandled, and the explicit
    ''' assignments only repeat the default values.
    ''' </summary>
    Friend Sub New()
        ' The cookie starts at 0. The real cookie must be stored here before this field can be
        ' used to unsubscribe.
        m_dwCookie = 0
        m_onblurDelegate = Nothing
        m_onfocusDelegate = Nothing
        m_onclickDelegate = Nothing
        m_ondblclickDelegate = Nothing
        m_onmousedownDelegate = Nothing
        m_onmouseupDelegate = Nothing
        m_onmousemoveDelegate = Nothing
        m_onmouseoverDelegate = Nothing
        m_onmouseoutDelegate = Nothing
        m_onkeypressDelegate = Nothing
        m_onkeydownDelegate = Nothing
        m_onkeyupDelegate = Nothing
    End Sub


End Class
End Namespace
