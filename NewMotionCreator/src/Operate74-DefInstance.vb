' Keeps one shared Operate74 form, created on first read and again after disposal, with
' m_InitializingDefInstance True only while the constructor runs. IsLoaded is the flag the event
' handlers check before acting.
Option Strict Off
Option Explicit On
Partial Friend Class Operate74
	Inherits System.Windows.Forms.Form
	
	Public Shared Property DefInstance() As Operate74
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Operate74()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Operate74)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	Public Property IsLoaded() As Boolean
		Get
			Return m_IsLoaded
		End Get
		Set(ByVal Value As Boolean)
			m_IsLoaded = Value
		End Set
	End Property
End Class
