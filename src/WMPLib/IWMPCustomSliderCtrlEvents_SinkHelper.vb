' Receives the three slider notifications through the IWMPCustomSliderCtrlEvents interface and
' relays each one to the delegate held in the matching public field. A notification whose field is
' Nothing is dropped without error. A handler runs synchronously on the caller's thread, so any
' exception it throws comes out of the calling method.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices

Namespace WMPLib
<System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)> Public NotInheritable Class IWMPCustomSliderCtrlEvents_SinkHelper
	Implements IWMPCustomSliderCtrlEvents
	
	Public m_ondragbeginDelegate As IWMPCustomSliderCtrlEvents_ondragbeginEventHandler
	Public m_ondragendDelegate As IWMPCustomSliderCtrlEvents_ondragendEventHandler
	Public m_onpositionchangeDelegate As IWMPCustomSliderCtrlEvents_onpositionchangeEventHandler
	Public m_dwCookie As Integer
	
	Public Sub ondragbegin() Implements IWMPCustomSliderCtrlEvents.ondragbegin
		If m_ondragbeginDelegate IsNot Nothing Then
			m_ondragbeginDelegate.Invoke()
		End If
	End Sub
	
	Public Sub ondragend() Implements IWMPCustomSliderCtrlEvents.ondragend
		If m_ondragendDelegate IsNot Nothing Then
			m_ondragendDelegate.Invoke()
		End If
	End Sub
	
	Public Sub onpositionchange() Implements IWMPCustomSliderCtrlEvents.onpositionchange
		If m_onpositionchangeDelegate IsNot Nothing Then
			m_onpositionchangeDelegate.Invoke()
		End If
	End Sub
	
	''' <summary>
	''' Friend limits creation to this assembly. A new instance starts with a zero cookie and no
	''' handlers, so every notification is ignored until a field is assigned.
	''' </summary>
	Friend Sub New()
		m_dwCookie = 0
		m_ondragbeginDelegate = Nothing
		m_ondragendDelegate = Nothing
		m_onpositionchangeDelegate = Nothing
	End Sub
End Class
End Namespace
