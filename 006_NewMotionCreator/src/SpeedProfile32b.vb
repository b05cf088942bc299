Option Strict Off
Option Explicit On

''' <summary>
''' The speed profile window that Operate32's "Show Speed_Profile" button shows and closes.
''' </summary>
Friend Class SpeedProfile32b
    Inherits System.Windows.Forms.Form
    Private Shared m_vb6FormDefInstance As SpeedProfile32b
    Public Shared Property DefInstance() As SpeedProfile32b
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_vb6FormDefInstance = New SpeedProfile32b()
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As SpeedProfile32b)
            m_vb6FormDefInstance = Value
        End Set
    End Property
    Public Sub New()
        MyBase.New()
        Me.Text = "PCI-8132 Speed Profile"
        Me.ClientSize = New System.Drawing.Size(400, 300)
    End Sub
End Class
