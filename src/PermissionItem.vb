''' <summary>
''' Describes one permission entry: its own ID, the ID of its group, and three strings for a
''' parameter, a URL and a name, with no validation.
''' </summary>
Public Class PermissionItem
	Dim _PermissionItemID As Integer
	Public Property PermissionItemID() As Integer
		Get
			Return _PermissionItemID
		End Get
		Set(value As Integer)
			_PermissionItemID = value
		End Set
	End Property
	''' <summary>
	''' A bare Integer, not an object reference; nothing here links it to a PermissionGroup or
	''' places this item in that group's PermissionItems list.
	''' </summary>
	Dim _PermissionGroupID As Integer
	Public Property PermissionGroupID() As Integer
		Get
			Return _PermissionGroupID
		End Get
		Set(value As Integer)
			_PermissionGroupID = value
		End Set
	End Property
	Dim _PermissionItemParam As String
	Public Property PermissionItemParam() As String
		Get
			Return _PermissionItemParam
		End Get
		Set(value As String)
			_PermissionItemParam = value
		End Set
	End Property
	''' <summary>
	''' Kept as an ordinary String with no parsing or format check, and it is Nothing until
	''' assigned.
	''' </summary>
	Dim _PermissionItemUrl As String
	Public Property PermissionItemUrl() As String
		Get
			Return _PermissionItemUrl
		End Get
		Set(value As String)
			_PermissionItemUrl = value
		End Set
	End Property
	Dim _PermissionItemName As String
	Public Property PermissionItemName() As String
		Get
			Return _PermissionItemName
		End Get
		Set(value As String)
			_PermissionItemName = value
		End Set
	End Property
End Class
