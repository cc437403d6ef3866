''' <summary>
''' Links a staff role ID to a permission item ID under its own StaffPermissionID; it only stores
''' the three Integers and does not prevent duplicate pairs.
''' </summary>
Public Class StaffPermission
	Dim _StaffPermissionID As Integer
	Public Property StaffPermissionID() As Integer
		Get
			Return _StaffPermissionID
		End Get
		Set(value As Integer)
			_StaffPermissionID = value
		End Set
	End Property
	Dim _StaffRoleID As Integer
	Public Property StaffRoleID() As Integer
		Get
			Return _StaffRoleID
		End Get
		Set(value As Integer)
			_StaffRoleID = value
		End Set
	End Property
	Dim _PermissionItemID As Integer
	Public Property PermissionItemID() As Integer
		Get
			Return _PermissionItemID
		End Get
		Set(value As Integer)
			_PermissionItemID = value
		End Set
	End Property
End Class
