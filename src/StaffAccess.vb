''' <summary>
''' Pairs a staff role ID with a product level ID; both are unchecked Integers that start at 0.
''' </summary>
Public Class StaffAccess
    Dim _StaffRoleID As Integer
	Public Property StaffRoleID() As Integer
		Get
			Return _StaffRoleID
		End Get
		Set(value As Integer)
			_StaffRoleID = value
		End Set
	End Property
    Dim _ProductLevelID As Integer
	Public Property ProductLevelID() As Integer
		Get
			Return _ProductLevelID
		End Get
		Set(value As Integer)
			_ProductLevelID = value
		End Set
	End Property
End Class
