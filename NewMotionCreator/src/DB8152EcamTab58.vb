Partial Friend Class DB8152EcamTab58
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
#End Region 

	''' <summary>
	''' This field is Shared, so there is one value for the whole class, not one per dialog. Every
	''' instance of DB8152EcamTab58 sees the same reference and replaces the same reference. It
	''' stays set after the form it points to is closed, until something assigns it again.
	''' </summary>
	Private Shared m_vb6FormDefInstance As DB8152EcamTab58
	''' <summary>
	''' This flag is Shared too, so it is a single value across all instances. It is separate from
	''' the per-instance m_IsLoaded further down, and the two must not be mixed up. Setting
	''' one never changes the other.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean

	''' <summary>
	''' Dim at class level makes this Private and per instance. As an Integer it starts at 0 each
	''' time a new dialog is created, so a fresh dialog never carries the value over from an earlier
	''' one.
	''' </summary>
	Dim para_flag As Integer 'for test if the data and flash data is same
	''' <summary>
	''' This is also Private and per instance, and starts at 0 in every new dialog. It is
	''' independent of para_flag, so changing one never touches the other.
	''' </summary>
	Dim load_jpg_flag As Integer

	''' <summary>
	''' This flag is per instance and starts as False for every new dialog. A second instance of the
	''' form has its own copy, unlike the Shared m_InitializingDefInstance above.
	''' </summary>
	Private m_IsLoaded As Boolean
End Class
