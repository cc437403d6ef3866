''' <summary>
''' Holds a permission group's ID and name together with a list of PermissionItem objects, all as
''' plain read-write properties with no checks.
''' </summary>
Public Class PermissionGroup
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
	''' Starts as Nothing rather than an empty list, so callers must assign a list before adding
	''' items; nothing keeps each item's PermissionGroupID equal to this group's.
	''' </summary>
	Dim _PermissionItems As List(Of PermissionItem)
	Public Property PermissionItems() As List(Of PermissionItem)
		Get
			Return _PermissionItems
		End Get
		Set(value As List(Of PermissionItem))
			_PermissionItems = value
		End Set
	End Property
End Class
