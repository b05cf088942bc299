' Single shared form whose DefInstance is created on first use and created again after disposal.
' IsLoaded records whether it is open, and closing clears both that flag and bolConfig64a. Saving
' calls Save_Config64 and then names the two ini files under WinDir.
Option Strict Off
Option Explicit On
Partial Friend Class Config64
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	Private Shared m_vb6FormDefInstance As Config64
	Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As Config64
        Get
            ' A disposed form cannot be shown again, so a new one replaces it.
            ' m_InitializingDefInstance is True only while the constructor runs.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Config64()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal value As Config64)
            m_vb6FormDefInstance = Value
        End Set
    End Property

#End Region

    Private m_IsLoaded As Boolean
    Public Property IsLoaded() As Boolean
        Get
            Return m_IsLoaded
        End Get
        Set(ByVal Value As Boolean)
            m_IsLoaded = Value
        End Set
    End Property
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        DisplayData()
    End Sub
    Private Sub Close_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Close_Renamed.Click
        bolConfig64a = False
        ' Resets the flag through the shared instance before closing, so callers checking
        ' DefInstance.IsLoaded see the form as closed.
        DefInstance.IsLoaded = False
        Me.Close()
    End Sub
    Private Sub Save_Config_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Save_Config.Click
        Save_Config64()
        MsgBox("Save to " & WinDir & "\8164.ini & 8164MC.ini")
    End Sub
End Class
