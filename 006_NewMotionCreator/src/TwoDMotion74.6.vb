Option Strict Off
Option Explicit On

Partial Friend Class TwoDMotion74
    Inherits System.Windows.Forms.Form

#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As TwoDMotion74
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As TwoDMotion74
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New TwoDMotion74()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As TwoDMotion74)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region
    Private m_IsInitializing As Boolean = False
    Public Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
        Set(ByVal value As Boolean)
            m_IsInitializing = value
        End Set
    End Property

    Public bolInRWData As Boolean = False
    Private intChoiceCardNo1 As Integer = 0
    Private intChoiceAxisNo1 As Integer = 0
    Private intChoiceCardNo2 As Integer = 0
    Private intChoiceAxisNo2 As Integer = 0
    Private srtDIR As Integer = 0
    Private para_flag As Integer
    Private PPdataCount As Integer = 0
End Class
