''' <summary>
''' Carries a name string for a permission item ID and a LangID, under its own PermissionItemNameID;
''' values pass through unchanged.
''' </summary>
Public Class PermissionItemName
	Dim _PermissionItemNameID As Integer
	Public Property PermissionItemNameID() As Integer
		Get
			Return _PermissionItemNameID
		End Get
		Set(value As Integer)
			_PermissionItemNameID = value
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
	''' <summary>
	''' Unlike PermissionItem.PermissionItemName, this copy sits beside a LangID; the two are not
	''' kept in step by either class.
	''' </summary>
	Dim _PermissionItemName As String
	Public Property PermissionItemName() As String
		Get
			Return _PermissionItemName
		End Get
		Set(value As String)
			_PermissionItemName = value
		End Set
	End Property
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
