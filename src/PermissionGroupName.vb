''' <summary>
''' Carries a group name string tied to a permission group ID and a LangID, under its own
''' PermissionGroupNameID; every property stores and returns its value unchanged.
''' </summary>
Public Class PermissionGroupName
	Dim _PermissionGroupNameID As Integer
	Public Property PermissionGroupNameID() As Integer
		Get
			Return _PermissionGroupNameID
		End Get
		Set(value As Integer)
			_PermissionGroupNameID = value
		End Set
	End Property
	Dim _PermissionGroupID As Integer
	Public Property PermissionGroupID() As Integer
		Get
			Return _PermissionGroupID
		End Get
		Set(value As Integer)
			_PermissionGroupID = value
		End Set
	End Property
	Dim _PermissionGroupName As String
	Public Property PermissionGroupName() As String
		Get
			Return _PermissionGroupName
		End Get
		Set(value As String)
			_PermissionGroupName = value
		End Set
	End Property
	''' <summary>
	''' LangID defaults to 0 when unassigned, and no lookup or range check is done on it here.
	''' </summary>
	Dim _LangID As Integer
	Public Property LangID() As Integer
		Get
			Return _LangID
		End Get
		Set(value As Integer)
			_LangID = value
		End Set
	End Property
End Class
